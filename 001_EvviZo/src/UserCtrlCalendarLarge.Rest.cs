/*
 * Draws one month of a large calendar onto a fixed 6 by 7 grid of day labels and handles choosing
 * a day and stepping through months. Load builds the cells once, fills in a default date range and
 * selected day, draws the month, then loads reservation and to-do data. DateSplit redraws the grid
 * on every selection but reloads that data only when the month changes. DayColor and BackDayColor
 * choose each cell's colours, and lblSelected_Day remembers the selected label so the hover
 * handlers leave its thick border alone. A timer makes a held month button click itself again and
 * again.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class UserCtrlCalendarLarge
    {
        // The day the held month button last moved to, for the auto repeat.
        private Button _RepeatButton;

        private void UserCtrlCalendarLarge_Load(object sender, EventArgs e)
        {
            // A second Load returns here, so the cells are not created and added twice.
            if (_IsInitialized)
            {
                return;
            }
            CreateCalendarCells();
            // The day cells lie over the designer's placeholder panels.
            foreach (PanelCalendar pnlDay in _PanelCalendar)
            {
                pnlDay.BringToFront();
            }
            // An empty range bound defaults to ten years either side of today, in the same
            // "yyyy/M/d" form the day labels use.
            if (_StartDate == "")
            {
                _StartDate = DateTime.Today.AddYears(-10).ToString("yyyy/M/d");
            }
            if (_LastDate == "")
            {
                _LastDate = DateTime.Today.AddYears(10).ToString("yyyy/M/d");
            }
            // default(DateTime) means no day was set before Load, so today is selected.
            if (_SelectedDate == default(DateTime))
            {
                _SelectedDate = DateTime.Today;
            }
            lbl_header.ForeColor = _HeaderForeColor;
            lbl_header.BackColor = _HeaderBackColor;
            DrawCalendar(_SelectedDate);
            // These loads run after the first draw. An exception from either is logged by its
            // message only, and the control still marks itself initialized, so a later Load does
            // not retry them.
            try
            {
                SetReserveData();
                SetToDoData();
            }
            catch (Exception ex)
            {
                global::w.EtcFunction.LogError(ex.Message);
            }
            _IsInitialized = true;
        }

        /// <summary>
        /// Lays the month of the given day out over the 6 x 7 cells, starting on Sunday or Monday;
        /// each day label keeps its date ("yyyy/M/d") in its Tag.
        /// </summary>
        private void DrawCalendar(DateTime date)
        {
            DateTime first = new DateTime(date.Year, date.Month, 1);
            // offset counts the days from the first grid column back to the 1st. With a Monday
            // start, a month whose 1st is a Sunday gives 0 - 1 = -1, which wraps to 6, so the grid
            // opens on the Monday six days earlier.
            int offset = (int)first.DayOfWeek - (_StartSunday ? 0 : 1);
            if (offset < 0)
            {
                offset += 7;
            }
            DateTime day = first.AddDays(-offset);
            lbl_header.Text = date.ToString("yyyy/MM");
            // The 42 cells always reach past the month's end, because at most 6 leading days plus
            // 31 days fill 37 cells; the remaining cells show the next month.
            for (int row = 0; row <= 5; row++)
            {
                for (int col = 0; col <= 6; col++)
                {
                    LabelCalendar lbl = _LabelCalendar[row, col];
                    lbl.Text = day.Day.ToString();
                    // A click reads this tag back to select the day, so the text must stay
                    // parseable by Convert.ToDateTime.
                    lbl.Tag = day.ToString("yyyy/M/d");
                    lbl.TextAlign = ContentAlignment.TopLeft;
                    lbl.ForeColor = DayColor(day);
                    lbl.BackColor = BackDayColor(day);
                    if (day.Month != date.Month)
                    {
                        // Days outside the shown month are faded by mixing one part of the colour
                        // with two parts of 192 in each channel: black becomes (128,128,128) and
                        // pure red (255,0,0) becomes (213,128,128).
                        lbl.ForeColor = Color.FromArgb((lbl.ForeColor.R + 2 * 192) / 3, (lbl.ForeColor.G + 2 * 192) / 3, (lbl.ForeColor.B + 2 * 192) / 3);
                    }
                    lbl.BorderColor = _LineColor;
                    lbl.BorderWidth = 1f;
                    // The selected day gets the 3-pixel border and is remembered as
                    // lblSelected_Day for the hover handlers.
                    if (day == _SelectedDate.Date)
                    {
                        lbl.BorderColor = _SelectedBorderColor;
                        lbl.BorderWidth = 3f;
                        lblSelected_Day = lbl;
                    }
                    lbl.Invalidate();
                    day = day.AddDays(1);
                }
            }
        }

        private Color DayColor(DateTime day)
        {
            string key = day.ToString("yyyy/M/d");
            // The order of checks sets precedence: today wins over a holiday, and a holiday wins
            // over the weekday colour. Holidays match by exact "yyyy/M/d" text, so an entry with a
            // zero-padded month or day would not match.
            if (day == DateTime.Today)
            {
                return _TodayColor;
            }
            if (_Holidays != null && Array.IndexOf(_Holidays, key) >= 0)
            {
                return _HolidaysColor;
            }
            switch (day.DayOfWeek)
            {
                case DayOfWeek.Sunday: return _ColorSunday;
                case DayOfWeek.Monday: return _ColorMonday;
                case DayOfWeek.Tuesday: return _ColorTuesday;
                case DayOfWeek.Wednesday: return _ColorWednesday;
                case DayOfWeek.Thursday: return _ColorThursday;
                case DayOfWeek.Friday: return _ColorFriday;
                default: return _ColorSaturday;
            }
        }

        private Color BackDayColor(DateTime day)
        {
            // A weekday listed as closed all day takes the closed colour before any per-weekday
            // background is looked at.
            if (_AlldayClose != null && Array.IndexOf(_AlldayClose, day.DayOfWeek) >= 0)
            {
                return _CloseColor;
            }
            Color c;
            switch (day.DayOfWeek)
            {
                case DayOfWeek.Sunday: c = _BackColorSunday; break;
                case DayOfWeek.Monday: c = _BackColorMonday; break;
                case DayOfWeek.Tuesday: c = _BackColorTuesday; break;
                case DayOfWeek.Wednesday: c = _BackColorWednesday; break;
                case DayOfWeek.Thursday: c = _BackColorThursday; break;
                case DayOfWeek.Friday: c = _BackColorFriday; break;
                default: c = _BackColorSaturday; break;
            }
            // A weekday background left unset (Color.Empty) falls back to white.
            return c.IsEmpty ? Color.White : c;
        }

        /// <summary>
        /// Selects the given day; a day of another month lays that month out first.
        /// </summary>
        private void DateSplit(DateTime date)
        {
            // The month change must be judged before _SelectedDate is overwritten. The grid is
            // redrawn on every call so the selection border moves, but reservations and to-dos are
            // reloaded only when the month differs.
            bool otherMonth = date.Year != _SelectedDate.Year || date.Month != _SelectedDate.Month;
            _SelectedDate = date.Date;
            DrawCalendar(_SelectedDate);
            if (otherMonth)
            {
                try
                {
                    SetReserveData();
                    SetToDoData();
                }
                catch (Exception ex)
                {
                    global::w.EtcFunction.LogError(ex.Message);
                }
            }
        }

        private void lblDay_Click(object sender, MouseEventArgs e)
        {
            LabelCalendar lbl = (LabelCalendar)sender;
            // Clicking a faded day of the previous or next month counts as a month change in
            // DateSplit, which redraws that month.
            DateSplit(Convert.ToDateTime(lbl.Tag));
            // Both events fire on every click, even when the same day is clicked again.
            if (DateClick != null)
            {
                DateClick(sender, e);
            }
            if (DateChanged != null)
            {
                DateChanged(sender, e);
            }
        }

        private void lblDay_MouseHover(object sender, EventArgs e)
        {
            LabelCalendar lbl = (LabelCalendar)sender;
            // The selected label is skipped so that hovering never swaps its selection border for
            // the plain line colour; on other labels only the colour changes and the width stays
            // 1.
            if (!ReferenceEquals(lbl, lblSelected_Day))
            {
                lbl.BorderColor = _SelectedBorderColor;
                lbl.Invalidate();
            }
        }

        private void lblDay_MouseLeave(object sender, EventArgs e)
        {
            LabelCalendar lbl = (LabelCalendar)sender;
            if (!ReferenceEquals(lbl, lblSelected_Day))
            {
                lbl.BorderColor = _LineColor;
                lbl.Invalidate();
            }
        }

        // Holding a month button moves on month by month.
        private void btn_prevmonth_MouseDown(object sender, MouseEventArgs e)
        {
            // The pressed button is kept so the timer clicks that same button; the first tick
            // waits 500 ms.
            _RepeatButton = (Button)sender;
            _IsRepeat = false;
            Timer1.Interval = 500;
            Timer1.Enabled = true;
        }

        private void btn_prevmonth_MouseUp(object sender, MouseEventArgs e)
        {
            Timer1.Enabled = false;
            _IsRepeat = false;
            _RepeatButton = null;
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            // If no button is held, a stray tick just stops the timer.
            if (_RepeatButton == null)
            {
                Timer1.Enabled = false;
                return;
            }
            _IsRepeat = true;
            // After the first tick the interval drops to 150 ms, so holding for one second gives
            // ticks at about 500, 650, 800 and 950 ms, four extra steps on top of the button's own
            // click.
            Timer1.Interval = 150;
            _RepeatButton.PerformClick();
        }
    }
}
