// Stand-in for the maker's Peaks.Calendar7 control (namespace Calender, class Peaks_Calendar7).
// Written from the callers (EvviZo FormCalendar, FormReserve, FormSelectConsultDay and the
// Dialog*AddEdit forms; ValdaVik FormCalendarEra and its designer): a month calendar that draws
// the days of one month, selects a day on click (DateChanged) and reports a double click
// (DateDoubleClick). Days are given and read as "yyyy/MM/dd" text.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Calender
{
    public class Peaks_Calendar7 : UserControl
    {
        public delegate void DateChangedEventHandler(object sender, EventArgs e);
        public delegate void DateDoubleClickEventHandler(object sender, EventArgs e);

        public event DateChangedEventHandler DateChanged;
        public event DateDoubleClickEventHandler DateDoubleClick;

        private const string DayFormat = "yyyy/MM/dd";
        private const int Rows = 6;

        private DateTime month;
        private DateTime day;
        private bool hasDay;
        private bool borderStyle;
        private string startDate = "";
        private string lastDate = "";
        private bool startSunday = true;
        private string[] holidays;
        private string[] amClose;
        private string[] pmClose;
        private string[] alldayClose;
        private string[] scheduledDay;

        public Peaks_Calendar7()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            BackColor = Color.White;
            BorderColor = Color.Black;
            SelectedBorderColor = Color.Blue;
            HeaderBackColor = Color.OliveDrab;
            HeaderForeColor = Color.White;
            HolidaysColor = Color.Red;
            CloseColor = Color.Empty;
            ColorSunday = Color.Red;
            ColorMonday = ColorTuesday = ColorWednesday = ColorThursday = ColorFriday = Color.Black;
            ColorSaturday = Color.Blue;
            BackColorSunday = BackColorMonday = BackColorTuesday = BackColorWednesday = Color.Empty;
            BackColorThursday = BackColorFriday = BackColorSaturday = Color.Empty;
            day = DateTime.Today;
            month = new DateTime(day.Year, day.Month, 1);
            Size = new Size(220, 170);
        }

        // ---- colours ----
        public Color ColorSunday { get; set; }
        public Color ColorMonday { get; set; }
        public Color ColorTuesday { get; set; }
        public Color ColorWednesday { get; set; }
        public Color ColorThursday { get; set; }
        public Color ColorFriday { get; set; }
        public Color ColorSaturday { get; set; }
        public Color BackColorSunday { get; set; }
        public Color BackColorMonday { get; set; }
        public Color BackColorTuesday { get; set; }
        public Color BackColorWednesday { get; set; }
        public Color BackColorThursday { get; set; }
        public Color BackColorFriday { get; set; }
        public Color BackColorSaturday { get; set; }
        public Color BorderColor { get; set; }
        public Color SelectedBorderColor { get; set; }
        public Color HeaderBackColor { get; set; }
        public Color HeaderForeColor { get; set; }
        public Color HolidaysColor { get; set; }
        public Color CloseColor { get; set; }

        /// <summary>True draws a frame round the control.</summary>
        public new bool BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; Invalidate(); }
        }

        /// <summary>True puts Sunday in the first column, False Monday.</summary>
        public bool StartSunday
        {
            get { return startSunday; }
            set { startSunday = value; Invalidate(); }
        }

        // ---- marked days ("yyyy/MM/dd") ----
        public string[] Holidays { get { return holidays; } set { holidays = value; Invalidate(); } }
        public string[] AmClose { get { return amClose; } set { amClose = value; Invalidate(); } }
        public string[] PmClose { get { return pmClose; } set { pmClose = value; Invalidate(); } }
        public string[] AlldayClose { get { return alldayClose; } set { alldayClose = value; Invalidate(); } }
        public string[] ScheduledDay { get { return scheduledDay; } set { scheduledDay = value; Invalidate(); } }

        /// <summary>First day that can be chosen; empty for no limit.</summary>
        public string StartDate
        {
            get { return startDate; }
            set { startDate = value ?? ""; Invalidate(); }
        }

        /// <summary>Last day that can be chosen; empty for no limit.</summary>
        public string LastDate
        {
            get { return lastDate; }
            set { lastDate = value ?? ""; Invalidate(); }
        }

        /// <summary>The chosen day as "yyyy/MM/dd", or "" when none. Text that is no date clears
        /// the choice and shows the current month.</summary>
        public string SelectedDay
        {
            get { return hasDay ? day.ToString(DayFormat, CultureInfo.InvariantCulture) : ""; }
            set
            {
                DateTime d;
                if (TryParseDay(value, out d))
                {
                    Day = d;
                }
                else
                {
                    hasDay = false;
                    month = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 1);
                    Invalidate();
                }
            }
        }

        /// <summary>The chosen day; setting it shows its month.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public DateTime Day
        {
            get { return day; }
            set
            {
                day = value.Date;
                hasDay = true;
                month = new DateTime(day.Year, day.Month, 1);
                Invalidate();
            }
        }

        // ---- layout ----
        private int HeaderHeight { get { return Math.Max(18, Font.Height + 6); } }
        private int WeekHeight { get { return Math.Max(16, Font.Height + 2); } }

        private Rectangle CellRect(int row, int col)
        {
            int top = HeaderHeight + WeekHeight;
            int w = ClientSize.Width / 7;
            int h = Math.Max(1, (ClientSize.Height - top) / Rows);
            return new Rectangle(col * w, top + row * h, w, h);
        }

        private Rectangle PrevRect { get { return new Rectangle(0, 0, HeaderHeight, HeaderHeight); } }
        private Rectangle NextRect { get { return new Rectangle(ClientSize.Width - HeaderHeight, 0, HeaderHeight, HeaderHeight); } }

        private DateTime FirstCell
        {
            get
            {
                int offset = ((int)month.DayOfWeek - (startSunday ? 0 : 1) + 7) % 7;
                return month.AddDays(-offset);
            }
        }

        private DayOfWeek ColumnDay(int col)
        {
            return (DayOfWeek)((col + (startSunday ? 0 : 1)) % 7);
        }

        private bool DayAt(Point p, out DateTime d)
        {
            d = DateTime.MinValue;
            for (int row = 0; row < Rows; row++)
            {
                for (int col = 0; col < 7; col++)
                {
                    if (CellRect(row, col).Contains(p))
                    {
                        d = FirstCell.AddDays(row * 7 + col);
                        return true;
                    }
                }
            }
            return false;
        }

        private bool InRange(DateTime d)
        {
            DateTime limit;
            if (TryParseDay(startDate, out limit) && d < limit)
            {
                return false;
            }
            if (TryParseDay(lastDate, out limit) && d > limit)
            {
                return false;
            }
            return true;
        }

        private static bool TryParseDay(string text, out DateTime d)
        {
            d = DateTime.MinValue;
            if (string.IsNullOrEmpty(text))
            {
                return false;
            }
            if (DateTime.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)
                || DateTime.TryParse(text, out d))
            {
                d = d.Date;
                return true;
            }
            return false;
        }

        private static bool Listed(string[] days, DateTime d)
        {
            if (days == null)
            {
                return false;
            }
            foreach (string s in days)
            {
                DateTime x;
                if (TryParseDay(s, out x) && x == d)
                {
                    return true;
                }
            }
            return false;
        }

        private Color ForeOf(DayOfWeek w)
        {
            switch (w)
            {
                case DayOfWeek.Sunday: return ColorSunday;
                case DayOfWeek.Monday: return ColorMonday;
                case DayOfWeek.Tuesday: return ColorTuesday;
                case DayOfWeek.Wednesday: return ColorWednesday;
                case DayOfWeek.Thursday: return ColorThursday;
                case DayOfWeek.Friday: return ColorFriday;
                default: return ColorSaturday;
            }
        }

        private Color BackOf(DayOfWeek w)
        {
            switch (w)
            {
                case DayOfWeek.Sunday: return BackColorSunday;
                case DayOfWeek.Monday: return BackColorMonday;
                case DayOfWeek.Tuesday: return BackColorTuesday;
                case DayOfWeek.Wednesday: return BackColorWednesday;
                case DayOfWeek.Thursday: return BackColorThursday;
                case DayOfWeek.Friday: return BackColorFriday;
                default: return BackColorSaturday;
            }
        }

        private static Color Usable(Color c, Color fallback)
        {
            return c.IsEmpty ? fallback : c;
        }

        // ---- drawing ----
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            StringFormat center = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center };

            Rectangle header = new Rectangle(0, 0, ClientSize.Width, HeaderHeight);
            using (Brush b = new SolidBrush(Usable(HeaderBackColor, SystemColors.ActiveCaption)))
            {
                g.FillRectangle(b, header);
            }
            using (Brush b = new SolidBrush(Usable(HeaderForeColor, SystemColors.ActiveCaptionText)))
            {
                g.DrawString(month.ToString("yyyy/MM", CultureInfo.InvariantCulture), Font, b, header, center);
                g.DrawString("<", Font, b, PrevRect, center);
                g.DrawString(">", Font, b, NextRect, center);
            }

            string[] names = CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames;
            for (int col = 0; col < 7; col++)
            {
                DayOfWeek w = ColumnDay(col);
                Rectangle r = new Rectangle(CellRect(0, col).X, HeaderHeight, CellRect(0, col).Width, WeekHeight);
                using (Brush b = new SolidBrush(Usable(ForeOf(w), ForeColor)))
                {
                    g.DrawString(names[(int)w], Font, b, r, center);
                }
            }

            for (int row = 0; row < Rows; row++)
            {
                for (int col = 0; col < 7; col++)
                {
                    DateTime d = FirstCell.AddDays(row * 7 + col);
                    Rectangle r = CellRect(row, col);
                    DrawDay(g, r, d, center);
                }
            }

            if (borderStyle)
            {
                using (Pen p = new Pen(Usable(BorderColor, Color.Black)))
                {
                    g.DrawRectangle(p, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1);
                }
            }
        }

        private void DrawDay(Graphics g, Rectangle r, DateTime d, StringFormat center)
        {
            bool closedAllDay = Listed(alldayClose, d);
            Color back = BackOf(d.DayOfWeek);
            if (closedAllDay && !CloseColor.IsEmpty)
            {
                back = CloseColor;
            }
            if (!back.IsEmpty)
            {
                using (Brush b = new SolidBrush(back))
                {
                    g.FillRectangle(b, r);
                }
            }
            if (!CloseColor.IsEmpty && !closedAllDay)
            {
                using (Brush b = new SolidBrush(CloseColor))
                {
                    if (Listed(amClose, d))
                    {
                        g.FillRectangle(b, r.X, r.Y, r.Width, r.Height / 2);
                    }
                    if (Listed(pmClose, d))
                    {
                        g.FillRectangle(b, r.X, r.Y + r.Height / 2, r.Width, r.Height - r.Height / 2);
                    }
                }
            }

            Color fore = Usable(ForeOf(d.DayOfWeek), ForeColor);
            if (Listed(holidays, d))
            {
                fore = Usable(HolidaysColor, fore);
            }
            if (d.Month != month.Month || !InRange(d))
            {
                fore = SystemColors.GrayText;
            }
            using (Brush b = new SolidBrush(fore))
            {
                g.DrawString(d.Day.ToString(CultureInfo.InvariantCulture), Font, b, r, center);
            }
            if (Listed(scheduledDay, d))
            {
                using (Pen p = new Pen(fore))
                {
                    g.DrawLine(p, r.X + r.Width / 4, r.Bottom - 3, r.Right - r.Width / 4, r.Bottom - 3);
                }
            }
            if (hasDay && d == day)
            {
                using (Pen p = new Pen(Usable(SelectedBorderColor, Color.Blue), 2f))
                {
                    g.DrawRectangle(p, r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3);
                }
            }
        }

        // ---- mouse ----
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left)
            {
                return;
            }
            if (PrevRect.Contains(e.Location))
            {
                month = month.AddMonths(-1);
                Invalidate();
                return;
            }
            if (NextRect.Contains(e.Location))
            {
                month = month.AddMonths(1);
                Invalidate();
                return;
            }
            DateTime d;
            if (DayAt(e.Location, out d) && InRange(d))
            {
                Day = d;
                if (DateChanged != null)
                {
                    DateChanged(this, EventArgs.Empty);
                }
            }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            DateTime d;
            if (e.Button == MouseButtons.Left && DayAt(e.Location, out d) && InRange(d) && hasDay && d == day)
            {
                if (DateDoubleClick != null)
                {
                    DateDoubleClick(this, EventArgs.Empty);
                }
            }
        }
    }
}
