// Stand-in for the control suite's schedule controls (Infragistics.Win.UltraWinSchedule): own code written
// from the project's callers. UltraCalendarInfo holds the appointments, the active day and the selected
// date ranges; UltraMonthViewSingle draws the active day's month with each day's appointments and
// UltraDayView the selected days' appointments. Clicking a day makes it the active day (in the day view's
// alternate ranges when it uses them); double-clicking an appointment asks to edit it through the
// Before... events (the callers cancel them and open their own form).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
    public enum SelectType { None = 0, Single }

    public enum TimeSlotInterval { ThirtyMinutes = 30, SixtyMinutes = 60 }

    /// <summary>An appointment from Start to End with a subject and a description.</summary>
    public class Appointment
    {
        private AppearanceBase appearance;

        public Appointment(DateTime startDateTime, DateTime endDateTime)
        {
            StartDateTime = startDateTime;
            EndDateTime = endDateTime;
            Visible = true;
        }

        public DateTime StartDateTime { get; set; }
        public DateTime EndDateTime { get; set; }
        public string Subject { get; set; }
        public string Description { get; set; }
        public bool AllDayEvent { get; set; }
        public bool Visible { get; set; }
        public bool Locked { get; set; }

        public AppearanceBase Appearance
        {
            get { if (appearance == null) appearance = new Appearance(); return appearance; }
            set { appearance = value; }
        }

        /// <summary>True when the appointment takes place (at least partly) on <paramref name="day"/>.</summary>
        internal bool IsOn(DateTime day)
        {
            DateTime d = day.Date;
            DateTime end = EndDateTime > StartDateTime ? EndDateTime : StartDateTime;
            return StartDateTime < d.AddDays(1) && (end > d || StartDateTime.Date == d);
        }
    }

    public class AppointmentsCollection : IEnumerable<Appointment>
    {
        private readonly List<Appointment> list = new List<Appointment>();
        private readonly UltraCalendarInfo owner;
        internal AppointmentsCollection(UltraCalendarInfo owner) { this.owner = owner; }

        public int Add(Appointment appointment) { list.Add(appointment); owner.Changed(); return list.Count - 1; }
        public void Clear() { list.Clear(); owner.Changed(); }
        public IEnumerator<Appointment> GetEnumerator() { return ((IEnumerable<Appointment>)list.ToArray()).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>A day of the calendar; Selected marks it as selected.</summary>
    public class Day
    {
        private readonly UltraCalendarInfo owner;
        internal Day(UltraCalendarInfo owner, DateTime date) { this.owner = owner; Date = date.Date; }

        public DateTime Date { get; private set; }

        public bool Selected
        {
            get { return owner.SelectedDays.Contains(Date); }
            set { if (value) owner.SelectedDays.Add(Date); else owner.SelectedDays.Remove(Date); owner.Changed(); }
        }

        public bool SelectedInAlternateDateRanges
        {
            get { return owner.AlternateSelectedDateRanges.Contains(Date); }
            set
            {
                if (value == SelectedInAlternateDateRanges) return;
                owner.SetAlternateRange(value ? Date : (DateTime?)null);
            }
        }
    }

    /// <summary>A range of consecutive selected days.</summary>
    public class DateRange
    {
        internal DateRange(Day first, Day last) { FirstDay = first; LastDay = last; }
        public Day FirstDay { get; private set; }
        public Day LastDay { get; private set; }
    }

    /// <summary>The date ranges selected in the views that use alternate ranges.</summary>
    public class SelectedDateRanges : IEnumerable<DateRange>
    {
        private readonly List<DateRange> list = new List<DateRange>();

        public int Count { get { return list.Count; } }
        public DateRange this[int index] { get { return list[index]; } }

        public int SelectedDaysCount
        {
            get
            {
                int n = 0;
                foreach (DateRange r in list) n += (int)(r.LastDay.Date - r.FirstDay.Date).TotalDays + 1;
                return n;
            }
        }

        internal bool Contains(DateTime d)
        {
            foreach (DateRange r in list) if (d.Date >= r.FirstDay.Date && d.Date <= r.LastDay.Date) return true;
            return false;
        }

        /// <summary>
        /// Set keeps at most one range, so the alternate selection here is always a single run of
        /// days or empty. The library's collection can hold several ranges at once.
        /// </summary>
        internal void Set(DateRange range) { list.Clear(); if (range != null) list.Add(range); }

        public IEnumerator<DateRange> GetEnumerator() { return ((IEnumerable<DateRange>)list.ToArray()).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>Where the calendar takes bound appointments and owners from (not bound by the project).</summary>
    public class CalendarInfoDataBinding
    {
        public Control BindingContextControl { get; set; }
    }

    public class BeforeSelectedDateRangeChangeEventArgs : CancelEventArgs
    {
        internal BeforeSelectedDateRangeChangeEventArgs(bool exceeded) { WasMaxSelectedDaysExceeded = exceeded; }
        public bool DisplayMaxSelectedDaysErrorMsg { get; set; }
        public bool WasMaxSelectedDaysExceeded { get; private set; }
    }

    public class CancelableAppointmentEventArgs : CancelEventArgs
    {
        public CancelableAppointmentEventArgs(Appointment appointment) { Appointment = appointment; }
        public Appointment Appointment { get; private set; }
    }

    public class BeforeAppointmentEditEventArgs : CancelableAppointmentEventArgs
    {
        public BeforeAppointmentEditEventArgs(Appointment appointment) : base(appointment) { }
    }

    public class DisplayAppointmentDialogEventArgs : CancelableAppointmentEventArgs
    {
        public DisplayAppointmentDialogEventArgs(Appointment appointment) : base(appointment) { }
    }

    public class BeforeAppointmentResizedEventArgs : CancelableAppointmentEventArgs
    {
        public BeforeAppointmentResizedEventArgs(Appointment appointment) : base(appointment) { }
    }

    public class CancelableAppointmentsEventArgs : CancelEventArgs
    {
        public CancelableAppointmentsEventArgs(Appointment[] appointments) { Appointments = appointments; }
        public Appointment[] Appointments { get; private set; }
    }

    public class BeforeAppointmentsDeletedEventArgs : CancelableAppointmentsEventArgs
    {
        public BeforeAppointmentsDeletedEventArgs(Appointment[] appointments) : base(appointments) { }
    }

    public class BeforeNoteEditEventArgs : CancelEventArgs { }

    public class BeforeMonthViewSinglePerformActionEventArgs : CancelEventArgs { }

    public delegate void BeforeSelectedDateRangeChangeEventHandler(object sender, BeforeSelectedDateRangeChangeEventArgs e);
    public delegate void DisplayAppointmentDialogEventHandler(object sender, DisplayAppointmentDialogEventArgs e);
    public delegate void BeforeAppointmentEditEventHandler(object sender, BeforeAppointmentEditEventArgs e);
    public delegate void CancelableAppointmentEventHandler(object sender, CancelableAppointmentEventArgs e);
    public delegate void BeforeAppointmentResizedEventHandler(object sender, BeforeAppointmentResizedEventArgs e);
    public delegate void BeforeAppointmentsDeletedEventHandler(object sender, BeforeAppointmentsDeletedEventArgs e);
    public delegate void CancelableAppointmentsEventHandler(object sender, CancelableAppointmentsEventArgs e);
    public delegate void BeforeNoteEditEventHandler(object sender, BeforeNoteEditEventArgs e);
    public delegate void BeforeMonthViewSinglePerformActionEventHandler(object sender, BeforeMonthViewSinglePerformActionEventArgs e);

    /// <summary>The calendar data shared by the views: appointments, the active day and the selection.</summary>
    public class UltraCalendarInfo : Component
    {
        private Day activeDay;
        internal readonly HashSet<DateTime> SelectedDays = new HashSet<DateTime>();
        internal event EventHandler DataChanged;

        public UltraCalendarInfo()
        {
            Appointments = new AppointmentsCollection(this);
            AlternateSelectedDateRanges = new SelectedDateRanges();
            DataBindingsForAppointments = new CalendarInfoDataBinding();
            DataBindingsForOwners = new CalendarInfoDataBinding();
            MaxSelectedDays = 31;
            activeDay = new Day(this, DateTime.Today);
        }

        public UltraCalendarInfo(IContainer container) : this() { if (container != null) container.Add(this); }

        public event EventHandler AfterAlternateSelectedDateRangeChange;
        public event BeforeSelectedDateRangeChangeEventHandler BeforeAlternateSelectedDateRangeChange;
        public event DisplayAppointmentDialogEventHandler BeforeDisplayAppointmentDialog;

        public AppointmentsCollection Appointments { get; private set; }
        public SelectedDateRanges AlternateSelectedDateRanges { get; private set; }
        public CalendarInfoDataBinding DataBindingsForAppointments { get; private set; }
        public CalendarInfoDataBinding DataBindingsForOwners { get; private set; }
        public SelectType SelectTypeActivity { get; set; }
        internal int MaxSelectedDays { get; set; }

        public Day ActiveDay
        {
            get { return activeDay; }
            set { activeDay = value ?? new Day(this, DateTime.Today); Changed(); }
        }

        /// <summary>The day object of a date (created when <paramref name="create"/> is True).</summary>
        public Day GetDay(DateTime date, bool create)
        {
            // The create argument is ignored: every call returns a new Day for the date, even when
            // create is false. In the library, a day that has not been created and is asked for
            // with create false gives null.
            return new Day(this, date);
        }

        /// <summary>Selects one range of alternate days (Nothing clears the selection), raising the Before/After events.</summary>
        internal void SetAlternateRange(DateTime? first, DateTime? last = null)
        {
            DateRange range = null;
            if (first.HasValue)
            {
                DateTime a = first.Value.Date, b = (last ?? first.Value).Date;
                if (b < a) { DateTime t = a; a = b; b = t; }
                range = new DateRange(new Day(this, a), new Day(this, b));
            }
            var proposed = new SelectedDateRanges();
            proposed.Set(range);
            if (SameRanges(proposed, AlternateSelectedDateRanges)) return;
            bool exceeded = proposed.SelectedDaysCount > MaxSelectedDays;
            var before = new BeforeSelectedDateRangeChangeEventArgs(exceeded);
            if (exceeded) before.Cancel = true;
            BeforeSelectedDateRangeChangeEventHandler bh = BeforeAlternateSelectedDateRangeChange;
            if (bh != null) bh(this, before);
            if (before.Cancel || exceeded)
            {
                if (exceeded && before.DisplayMaxSelectedDaysErrorMsg)
                    MessageBox.Show("No se pueden seleccionar más de " + MaxSelectedDays + " días.");
                return;
            }
            AlternateSelectedDateRanges.Set(range);
            Changed();
            EventHandler ah = AfterAlternateSelectedDateRangeChange;
            if (ah != null) ah(this, EventArgs.Empty);
        }

        private static bool SameRanges(SelectedDateRanges a, SelectedDateRanges b)
        {
            if (a.Count != b.Count) return false;
            for (int i = 0; i < a.Count; i++)
                if (a[i].FirstDay.Date != b[i].FirstDay.Date || a[i].LastDay.Date != b[i].LastDay.Date) return false;
            return true;
        }

        /// <summary>Asks whether the appointment dialog may be shown; True when no handler cancels it.</summary>
        internal bool ConfirmAppointmentDialog(Appointment appointment)
        {
            var e = new DisplayAppointmentDialogEventArgs(appointment);
            DisplayAppointmentDialogEventHandler h = BeforeDisplayAppointmentDialog;
            if (h != null) h(this, e);
            return !e.Cancel;
        }

        internal void Changed()
        {
            EventHandler h = DataChanged;
            if (h != null) h(this, EventArgs.Empty);
        }
    }

    /// <summary>Base of the schedule views: the calendar info they show.</summary>
    public abstract class UltraScheduleControlBase : UltraControlBase
    {
        private UltraCalendarInfo calendarInfo;

        protected UltraScheduleControlBase()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
        }

        public UltraCalendarInfo CalendarInfo
        {
            get { if (calendarInfo == null) CalendarInfo = new UltraCalendarInfo(); return calendarInfo; }
            set
            {
                if (calendarInfo != null) calendarInfo.DataChanged -= CalendarChanged;
                calendarInfo = value;
                if (calendarInfo != null) calendarInfo.DataChanged += CalendarChanged;
                Invalidate();
            }
        }

        public bool AutoAppointmentDialog { get; set; }
        public bool UseAlternateSelectedDateRanges { get; set; }

        private void CalendarChanged(object sender, EventArgs e) { Invalidate(); }

        /// <summary>Days this view shows as selected.</summary>
        protected bool IsSelected(DateTime day)
        {
            return UseAlternateSelectedDateRanges ? CalendarInfo.AlternateSelectedDateRanges.Contains(day) : CalendarInfo.SelectedDays.Contains(day.Date);
        }

        /// <summary>Selects a day the way this view does: as an alternate range or as the active day.</summary>
        protected void SelectDay(DateTime day, DateTime? rangeStart)
        {
            if (UseAlternateSelectedDateRanges)
            {
                CalendarInfo.SetAlternateRange(rangeStart ?? day, day);
                return;
            }
            CalendarInfo.ActiveDay.Selected = false;
            CalendarInfo.ActiveDay = CalendarInfo.GetDay(day, true);
            CalendarInfo.ActiveDay.Selected = true;
            CalendarInfo.SetAlternateRange(day);
        }

        protected List<Appointment> AppointmentsOn(DateTime day)
        {
            var list = new List<Appointment>();
            foreach (Appointment a in CalendarInfo.Appointments)
                if (a.Visible && a.IsOn(day)) list.Add(a);
            list.Sort((x, y) => x.StartDateTime.CompareTo(y.StartDateTime));
            return list;
        }

        protected static void DrawAppointment(Graphics g, Font font, Appointment a, Rectangle r, string text)
        {
            Color back = a.Appearance.BackColor.IsEmpty ? SystemColors.Info : a.Appearance.BackColor;
            using (var b = new SolidBrush(back)) g.FillRectangle(b, r);
            g.DrawRectangle(SystemPens.ControlDark, r);
            TextRenderer.DrawText(g, text, font, r, a.Appearance.ForeColor.IsEmpty ? SystemColors.InfoText : a.Appearance.ForeColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
        }
    }

    /// <summary>Month view: a grid of the weeks of the active day's month with each day's appointments.</summary>
    public class UltraMonthViewSingle : UltraScheduleControlBase
    {
        private readonly List<KeyValuePair<Rectangle, DateTime>> dayCells = new List<KeyValuePair<Rectangle, DateTime>>();
        private readonly List<KeyValuePair<Rectangle, Appointment>> appointmentCells = new List<KeyValuePair<Rectangle, Appointment>>();

        public UltraMonthViewSingle() { CalendarLook = new CalendarLook(); }

        public event BeforeAppointmentEditEventHandler BeforeAppointmentEdit;
        public event BeforeNoteEditEventHandler BeforeNoteEdit;
        public event BeforeMonthViewSinglePerformActionEventHandler BeforePerformAction;

        public CalendarLook CalendarLook { get; private set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.Clear(BackColor);
            dayCells.Clear();
            appointmentCells.Clear();
            DateTime active = CalendarInfo.ActiveDay.Date;
            DateTime first = new DateTime(active.Year, active.Month, 1);
            // Weeks always start on Monday here, whatever the culture or calendar setting. For
            // example, a month starting on Sunday gives (0 + 6) % 7 = 6 leading days from the
            // previous month. The library takes the first day of the week from a setting instead.
            int lead = ((int)first.DayOfWeek + 6) % 7;
            DateTime start = first.AddDays(-lead);
            int header = Font.Height + 6;
            TextRenderer.DrawText(g, first.ToString("MMMM yyyy", CultureInfo.CurrentCulture), Font, new Rectangle(0, 0, Width, header), ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            int cw = Math.Max(1, ClientSize.Width / 7), ch = Math.Max(1, (ClientSize.Height - header) / 6);
            int lineH = Font.Height + 2;
            for (int i = 0; i < 42; i++)
            {
                DateTime day = start.AddDays(i);
                Rectangle cell = new Rectangle((i % 7) * cw, header + (i / 7) * ch, cw, ch);
                dayCells.Add(new KeyValuePair<Rectangle, DateTime>(cell, day));
                Color back = day == DateTime.Today && !CalendarLook.TodayAppearance.BackColor.IsEmpty ? CalendarLook.TodayAppearance.BackColor
                    : IsSelected(day) ? SystemColors.GradientInactiveCaption : day.Month == first.Month ? BackColor : SystemColors.Control;
                using (var b = new SolidBrush(back)) g.FillRectangle(b, cell);
                g.DrawRectangle(SystemPens.ControlDark, cell);
                TextRenderer.DrawText(g, day.Day.ToString(CultureInfo.InvariantCulture), Font, new Rectangle(cell.X + 2, cell.Y + 1, cell.Width - 4, lineH), ForeColor, TextFormatFlags.Right);
                int y = cell.Y + lineH + 1;
                foreach (Appointment a in AppointmentsOn(day))
                {
                    if (y + lineH > cell.Bottom) break;
                    Rectangle r = new Rectangle(cell.X + 2, y, cell.Width - 4, lineH);
                    DrawAppointment(g, Font, a, r, a.Subject);
                    appointmentCells.Add(new KeyValuePair<Rectangle, Appointment>(r, a));
                    y += lineH + 1;
                }
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            foreach (var c in dayCells)
                if (c.Key.Contains(e.Location)) { SelectDay(c.Value, null); break; }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            foreach (var c in appointmentCells)
            {
                if (!c.Key.Contains(e.Location)) continue;
                var args = new BeforeAppointmentEditEventArgs(c.Value);
                BeforeAppointmentEditEventHandler h = BeforeAppointmentEdit;
                if (h != null) h(this, args);
                // With AutoAppointmentDialog on, the stub only raises
                // BeforeDisplayAppointmentDialog and opens no dialog. The library shows its own
                // appointment dialog when that event is not cancelled.
                if (!args.Cancel && AutoAppointmentDialog) CalendarInfo.ConfirmAppointmentDialog(c.Value);
                return;
            }
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData == Keys.Delete || keyData == Keys.Left || keyData == Keys.Right || keyData == Keys.Up || keyData == Keys.Down)
            {
                var args = new BeforeMonthViewSinglePerformActionEventArgs();
                BeforeMonthViewSinglePerformActionEventHandler h = BeforePerformAction;
                if (h != null) h(this, args);
                if (args.Cancel) return true;
                // Delete only raises BeforePerformAction and then goes on to the base key
                // handling, so no appointment is deleted here, unlike the library's delete action.
                if (keyData != Keys.Delete)
                {
                    int days = keyData == Keys.Left ? -1 : keyData == Keys.Right ? 1 : keyData == Keys.Up ? -7 : 7;
                    SelectDay(CalendarInfo.ActiveDay.Date.AddDays(days), null);
                    return true;
                }
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }
    }

    /// <summary>The month view's look: today's appearance.</summary>
    public class CalendarLook
    {
        private AppearanceBase todayAppearance;
        public AppearanceBase TodayAppearance
        {
            get { if (todayAppearance == null) todayAppearance = new Appearance(); return todayAppearance; }
            set { todayAppearance = value; }
        }
    }

    /// <summary>Day view: the selected days side by side, with their appointments by hour.</summary>
    public class UltraDayView : UltraScheduleControlBase
    {
        private readonly List<KeyValuePair<Rectangle, Appointment>> appointmentCells = new List<KeyValuePair<Rectangle, Appointment>>();
        private AppearanceBase nonWorkingHourTimeSlotAppearance;

        public UltraDayView() { TimeSlotInterval = TimeSlotInterval.ThirtyMinutes; }

        public event CancelableAppointmentEventHandler BeforeAppointmentEdited;
        /// <summary>
        /// BeforeAppointmentResized, BeforeAppointmentsDeleted and BeforeAppointmentsMoved are
        /// never raised in this stub, because this view has no dragging, resizing or deleting of
        /// appointments as the library's day view has.
        /// </summary>
        public event BeforeAppointmentResizedEventHandler BeforeAppointmentResized;
        public event BeforeAppointmentsDeletedEventHandler BeforeAppointmentsDeleted;
        public event CancelableAppointmentsEventHandler BeforeAppointmentsMoved;

        /// <summary>
        /// AllowColumnResizing is stored but never read, so columns keep their equal widths.
        /// </summary>
        public DefaultableBoolean AllowColumnResizing { get; set; }
        /// <summary>
        /// Painting ignores TimeSlotInterval and always draws one row per hour. The library draws
        /// one time slot per interval.
        /// </summary>
        public TimeSlotInterval TimeSlotInterval { get; set; }

        public AppearanceBase NonWorkingHourTimeSlotAppearance
        {
            get { if (nonWorkingHourTimeSlotAppearance == null) nonWorkingHourTimeSlotAppearance = new Appearance(); return nonWorkingHourTimeSlotAppearance; }
            set { nonWorkingHourTimeSlotAppearance = value; }
        }

        private List<DateTime> ShownDays()
        {
            var days = new List<DateTime>();
            if (UseAlternateSelectedDateRanges)
                foreach (DateRange r in CalendarInfo.AlternateSelectedDateRanges)
                    for (DateTime d = r.FirstDay.Date; d <= r.LastDay.Date && days.Count < 7; d = d.AddDays(1)) days.Add(d);
            if (days.Count == 0) days.Add(CalendarInfo.ActiveDay.Date);
            return days;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.Clear(BackColor);
            appointmentCells.Clear();
            List<DateTime> days = ShownDays();
            int timeW = 40, header = Font.Height + 6;
            int colW = Math.Max(1, (ClientSize.Width - timeW) / days.Count);
            int hours = 24;
            float hourH = Math.Max(1f, (ClientSize.Height - header) / (float)hours);
            for (int h = 0; h < hours; h++)
            {
                int y = header + (int)(h * hourH);
                // Working hours are fixed here at 8:00 to 17:00. The library takes them from the
                // calendar's working-hour settings.
                bool working = h >= 8 && h < 17;
                if (!working && !NonWorkingHourTimeSlotAppearance.BackColor.IsEmpty)
                    using (var b = new SolidBrush(NonWorkingHourTimeSlotAppearance.BackColor)) g.FillRectangle(b, timeW, y, ClientSize.Width - timeW, (int)hourH);
                g.DrawLine(SystemPens.ControlLight, 0, y, ClientSize.Width, y);
                TextRenderer.DrawText(g, h.ToString("00", CultureInfo.InvariantCulture) + ":00", Font, new Point(2, y + 1), ForeColor);
            }
            for (int i = 0; i < days.Count; i++)
            {
                int x = timeW + i * colW;
                TextRenderer.DrawText(g, days[i].ToString("d", CultureInfo.CurrentCulture), Font, new Rectangle(x, 0, colW, header), ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
                g.DrawLine(SystemPens.ControlDark, x, 0, x, ClientSize.Height);
                foreach (Appointment a in AppointmentsOn(days[i]))
                {
                    double from = a.StartDateTime.Date < days[i] ? 0 : a.StartDateTime.TimeOfDay.TotalHours;
                    double to = a.EndDateTime.Date > days[i] ? 24 : a.EndDateTime.TimeOfDay.TotalHours;
                    if (a.AllDayEvent || to <= from) { from = 0; to = Math.Max(from + 1, to); }
                    var r = new Rectangle(x + 2, header + (int)(from * hourH), colW - 4, Math.Max(Font.Height + 2, (int)((to - from) * hourH)));
                    DrawAppointment(g, Font, a, r, a.StartDateTime.ToString("t", CultureInfo.CurrentCulture) + " " + a.Subject);
                    appointmentCells.Add(new KeyValuePair<Rectangle, Appointment>(r, a));
                }
            }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            foreach (var c in appointmentCells)
            {
                if (!c.Key.Contains(e.Location)) continue;
                var args = new CancelableAppointmentEventArgs(c.Value);
                CancelableAppointmentEventHandler h = BeforeAppointmentEdited;
                if (h != null) h(this, args);
                if (!args.Cancel && AutoAppointmentDialog) CalendarInfo.ConfirmAppointmentDialog(c.Value);
                return;
            }
        }
    }
}
