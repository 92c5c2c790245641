// Stand-in for the Pabo month calendar control (namespace Pabo.Calendar): shows one month as a
// grid of days, each coloured by the DateItem given for it; a click selects the day (DayClick,
// BeforeDaySelected, DaySelected), a click on the weekday header raises WeekdayClick, the arrows
// move the month (MonthChanged); selecting a date of another month shows that month first
// (MonthChanged). Only the members the parts use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Pabo.Calendar
{
    public class DateItem
    {
        public DateTime Date { get; set; }
        public Color BackColor1 { get; set; } = Color.Empty;
        /// <summary>
        /// BackColor2 and Text are only stored. OnPaint fills a day with BackColor1 alone and draws
        /// no day text.
        /// </summary>
        public Color BackColor2 { get; set; } = Color.Empty;
        public string Text { get; set; } = "";
    }

    public class SelectedDatesCollection : IEnumerable
    {
        private readonly List<DateTime> list = new List<DateTime>();
        public int Count => list.Count;
        public DateTime this[int index] => list[index];
        internal void Add(DateTime d) { if (!list.Contains(d.Date)) list.Add(d.Date); }
        internal void Clear() => list.Clear();
        public bool Contains(DateTime d) => list.Contains(d.Date);
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class DateItemCollection : IEnumerable
    {
        internal readonly Dictionary<DateTime, DateItem> items = new Dictionary<DateTime, DateItem>();
        private readonly Control owner;
        internal DateItemCollection(Control owner) { this.owner = owner; }
        public int Count => items.Count;
        public void Clear() { items.Clear(); owner.Invalidate(); }
        public IEnumerator GetEnumerator() => items.Values.GetEnumerator();
    }

    public class ActiveMonth
    {
        private readonly MonthCalendar c;
        internal ActiveMonth(MonthCalendar c) { this.c = c; }
        private int month = DateTime.Today.Month, year = DateTime.Today.Year;
        public int Month { get => month; set { if (value >= 1 && value <= 12 && value != month) { month = value; c.RaiseMonthChanged(); } } }
        public int Year { get => year; set { if (value != year) { year = value; c.RaiseMonthChanged(); } } }
        internal void Show(DateTime d) { if (d.Year != year || d.Month != month) { year = d.Year; month = d.Month; c.RaiseMonthChanged(); } }
    }

    public class HeaderProperties { public Font Font { get; set; } = Control.DefaultFont; public Color TextColor { get; set; } = Color.Black; }
    public class FooterProperties { public Font Font { get; set; } = Control.DefaultFont; }
    public class WeekdaysProperties { public Font Font { get; set; } = Control.DefaultFont; }
    public class WeeknumbersProperties { public Font Font { get; set; } = Control.DefaultFont; }
    public class MonthProperties { public Image BackgroundImage { get; set; } public Font DateFont { get; set; } = Control.DefaultFont; public Font TextFont { get; set; } = Control.DefaultFont; }

    public class DayClickEventArgs : EventArgs
    {
        public DayClickEventArgs(string date, MouseButtons button) { Date = date; Button = button; }
        public string Date { get; }
        public MouseButtons Button { get; }
    }
    public class DayStateChangedEventArgs : EventArgs
    {
        public DayStateChangedEventArgs(string date) { Date = date; }
        public string Date { get; }
        public bool Cancel { get; set; }
    }
    public class DaySelectedEventArgs : EventArgs
    {
        public DaySelectedEventArgs(string[] days) { Days = days; }
        public string[] Days { get; }
    }
    public class WeekdayClickEventArgs : EventArgs
    {
        public WeekdayClickEventArgs(int day, MouseButtons button) { Day = day; Button = button; }
        /// <summary>Column clicked, 0 = Monday.</summary>
        public int Day { get; }
        public MouseButtons Button { get; }
    }
    public class MonthChangedEventArgs : EventArgs
    {
        public MonthChangedEventArgs(int month, int year) { Month = month; Year = year; }
        public int Month { get; }
        public int Year { get; }
    }

    public delegate void DayClickEventHandler(object sender, DayClickEventArgs e);
    public delegate void DayStateChangedEventHandler(object sender, DayStateChangedEventArgs e);
    public delegate void DaySelectedEventHandler(object sender, DaySelectedEventArgs e);
    public delegate void WeekdayClickEventHandler(object sender, WeekdayClickEventArgs e);
    public delegate void MonthChangedEventHandler(object sender, MonthChangedEventArgs e);

    public class MonthCalendar : Control
    {
        private const int HeaderH = 20, WeekH = 16;
        public MonthCalendar()
        {
            ActiveMonth = new ActiveMonth(this);
            Dates = new DateItemCollection(this);
            DoubleBuffered = true;
        }
        public ActiveMonth ActiveMonth { get; }
        public DateItemCollection Dates { get; }
        public SelectedDatesCollection SelectedDates { get; } = new SelectedDatesCollection();
        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;
        public HeaderProperties Header { get; } = new HeaderProperties();
        public FooterProperties Footer { get; } = new FooterProperties();
        public WeekdaysProperties Weekdays { get; } = new WeekdaysProperties();
        /// <summary>
        /// Footer and Weeknumbers hold only fonts. This stub draws no footer and no week-number
        /// column, and ImageList is never used.
        /// </summary>
        public WeeknumbersProperties Weeknumbers { get; } = new WeeknumbersProperties();
        public MonthProperties Month { get; } = new MonthProperties();
        public ImageList ImageList { get; set; }
        /// <summary>
        /// MinDate and MaxDate are only stored. Neither the header arrows nor SelectDate keep the
        /// month or the selection inside this range, unlike the Pabo control, which limits its
        /// dates to it.
        /// </summary>
        public DateTime MinDate { get; set; } = new DateTime(1900, 1, 1);
        public DateTime MaxDate { get; set; } = new DateTime(2100, 12, 31);
        /// <summary>
        /// SelectTrailingDates is ignored. OnPaint and OnMouseDown cover only the days of the
        /// active month, so no trailing dates of the neighbouring months are shown or can be
        /// clicked.
        /// </summary>
        public bool SelectTrailingDates { get; set; }

        public event DayClickEventHandler DayClick;
        public event DayStateChangedEventHandler BeforeDaySelected;
        public event DaySelectedEventHandler DaySelected;
        public event WeekdayClickEventHandler WeekdayClick;
        public event MonthChangedEventHandler MonthChanged;

        internal void RaiseMonthChanged() { MonthChanged?.Invoke(this, new MonthChangedEventArgs(ActiveMonth.Month, ActiveMonth.Year)); Invalidate(); }

        public void AddDateInfo(DateItem[] info)
        {
            foreach (var d in info) if (d != null) Dates.items[d.Date.Date] = d;
            Invalidate();
        }

        /// <summary>Selects one date (the selection is replaced), as a click does, showing its month first.</summary>
        public void SelectDate(DateTime d)
        {
            ActiveMonth.Show(d);
            var a = new DayStateChangedEventArgs(d.ToShortDateString());
            BeforeDaySelected?.Invoke(this, a);
            if (a.Cancel) return;
            SelectedDates.Clear();
            SelectedDates.Add(d);
            DaySelected?.Invoke(this, new DaySelectedEventArgs(new[] { d.ToShortDateString() }));
            Invalidate();
        }

        /// <summary>Selects every date of the active month that falls on the weekday.</summary>
        public void SelectWeekday(DayOfWeek day)
        {
            SelectedDates.Clear();
            int n = DateTime.DaysInMonth(ActiveMonth.Year, ActiveMonth.Month);
            for (int i = 1; i <= n; i++)
            {
                var d = new DateTime(ActiveMonth.Year, ActiveMonth.Month, i);
                if (d.DayOfWeek == day) SelectedDates.Add(d);
            }
            Invalidate();
        }

        private Rectangle CellRect(int col, int row)
        {
            int w = Math.Max(1, Width / 7), h = Math.Max(1, (Height - HeaderH - WeekH) / 6);
            return new Rectangle(col * w, HeaderH + WeekH + row * h, w, h);
        }

        private static int Col(DateTime d) => ((int)d.DayOfWeek + 6) % 7;

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var first = new DateTime(ActiveMonth.Year, ActiveMonth.Month, 1);
            g.FillRectangle(SystemBrushes.ActiveCaption, 0, 0, Width, HeaderH);
            using (var b = new SolidBrush(Header.TextColor))
                g.DrawString("<   " + first.ToString("MMMM yyyy", Culture) + "   >", Header.Font, b, 4, 3);
            var names = Culture.DateTimeFormat.AbbreviatedDayNames;
            for (int c = 0; c < 7; c++) g.DrawString(names[(c + 1) % 7], Weekdays.Font, Brushes.Black, c * (Width / 7) + 2, HeaderH);
            int n = DateTime.DaysInMonth(first.Year, first.Month);
            int row = 0;
            for (int i = 0; i < n; i++)
            {
                var d = first.AddDays(i);
                var r = CellRect(Col(d), row);
                if (Dates.items.TryGetValue(d, out var item) && !item.BackColor1.IsEmpty)
                    using (var b = new SolidBrush(item.BackColor1)) g.FillRectangle(b, r);
                if (SelectedDates.Contains(d)) g.DrawRectangle(Pens.Blue, r.X, r.Y, r.Width - 1, r.Height - 1);
                g.DrawString(d.Day.ToString(), Month.DateFont, Brushes.Black, r.X + 2, r.Y + 1);
                if (Col(d) == 6) row++;
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Y < HeaderH)
            {
                var m = new DateTime(ActiveMonth.Year, ActiveMonth.Month, 1).AddMonths(e.X < Width / 2 ? -1 : 1);
                ActiveMonth.Year = m.Year; ActiveMonth.Month = m.Month;
                return;
            }
            int col = Math.Min(6, e.X / Math.Max(1, Width / 7));
            if (e.Y < HeaderH + WeekH) { WeekdayClick?.Invoke(this, new WeekdayClickEventArgs(col, e.Button)); return; }
            var first = new DateTime(ActiveMonth.Year, ActiveMonth.Month, 1);
            int row = 0;
            for (int i = 0; i < DateTime.DaysInMonth(first.Year, first.Month); i++)
            {
                var d = first.AddDays(i);
                if (CellRect(Col(d), row).Contains(e.Location))
                {
                    DayClick?.Invoke(this, new DayClickEventArgs(d.ToShortDateString(), e.Button));
                    SelectDate(d);
                    return;
                }
                if (Col(d) == 6) row++;
            }
        }
    }
}
