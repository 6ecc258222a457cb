// Stand-in for DevExpress.XtraScheduler: a data storage of appointments and a scheduler control that shows them on a month calendar and reports the selected ones.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Holds appointments in a data storage whose collection raises Changed on insert, remove and
    /// clear. Setting DataStorage moves the control's handler to the new storage; the handler drops
    /// selected appointments that are no longer stored and repaints. Painting lays the month out as
    /// a 6×7 grid of days and keeps the first rectangle drawn for each appointment. A mouse click
    /// hit-tests those rectangles to select an appointment.
    /// </summary>
    public enum SchedulerViewType { Day, Week, Month, WorkWeek, Timeline, FullWeek, Agenda, Gantt }
    public enum SchedulerGroupType { None, Date, Resource }
    public enum AppointmentType { Normal, Pattern, Occurrence, ChangedOccurrence, DeletedOccurrence }
    public enum UsedAppointmentType { None, Recurring, NonRecurring, All, Custom }

    /// <summary>An entry of the calendar.</summary>
    public partial class Appointment
    {
        internal Appointment(AppointmentType type, DateTime start, DateTime end, string subject) { Type = type; Start = start; End = end; Subject = subject; }
        public AppointmentType Type { get; private set; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public string Subject { get; set; }
        public bool AllDay { get; set; }
    }

    public partial class AppointmentCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public Appointment this[int index] => (Appointment)List[index];
        public int Add(Appointment appointment) { return List.Add(appointment); }
        public void Remove(Appointment appointment) { List.Remove(appointment); }
        public bool Contains(Appointment appointment) { return List.Contains(appointment); }
        protected override void OnInsertComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>The resources (people, rooms) appointments can be grouped by; the forms only clear them.</summary>
    public partial class ResourceCollection : CollectionBase { }

    public partial class AppointmentDependencyStorage
    {
        public bool AutoReload { get; set; } = true;
    }

    /// <summary>Holds appointments and resources for scheduler controls.</summary>
    public partial class SchedulerDataStorage : Component
    {
        public SchedulerDataStorage() { }
        public SchedulerDataStorage(IContainer container) { container?.Add(this); }
        public AppointmentCollection Appointments { get; } = new AppointmentCollection();
        public ResourceCollection Resources { get; } = new ResourceCollection();
        public AppointmentDependencyStorage AppointmentDependencies { get; } = new AppointmentDependencyStorage();
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end, string subject) { return new Appointment(type, start, end, subject); }
    }

    public partial class TimeRuler { }

    public partial class TimeRulerCollection : List<TimeRuler> { }

    public partial class SchedulerViewBase
    {
        public bool Enabled { get; set; } = true;
        public TimeRulerCollection TimeRulers { get; } = new TimeRulerCollection();
    }

    public partial class SchedulerViewRepository
    {
        public SchedulerViewBase DayView { get; } = new SchedulerViewBase();
        public SchedulerViewBase WeekView { get; } = new SchedulerViewBase();
        public SchedulerViewBase WorkWeekView { get; } = new SchedulerViewBase();
        public SchedulerViewBase FullWeekView { get; } = new SchedulerViewBase();
    }

    public partial class DateNavigationBar
    {
        public bool Visible { get; set; } = true;
    }

    public partial class SchedulerOptionsCustomization
    {
        public UsedAppointmentType AllowAppointmentCreate { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDelete { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDrag { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDragBetweenResources { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentEdit { get; set; } = UsedAppointmentType.All;
        public bool AllowAppointmentMultiSelect { get; set; } = true;
    }

    public partial class TimeInterval
    {
        public DateTime Start { get; set; } = DateTime.MinValue;
        public DateTime End { get; set; } = DateTime.MaxValue;
    }

    public partial class SchedulerAppearance
    {
        public AppearanceObject Appointment { get; } = new AppearanceObject();
    }

    /// <summary>Shows the month that holds Start (within LimitInterval) as a grid of days listing their appointments; a click selects the appointment under it.</summary>
    public partial class SchedulerControl : Control, ISupportInitialize
    {
        private SchedulerDataStorage dataStorage;
        private readonly List<Appointment> selected = new List<Appointment>();
        private readonly Dictionary<Appointment, Rectangle> placed = new Dictionary<Appointment, Rectangle>();
        private DateTime start = DateTime.Today;

        public SchedulerControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true);
            BackColor = Color.White;
            Appearance.Appointment.Font = Font;
        }

        public SchedulerViewType ActiveViewType { get; set; } = SchedulerViewType.Day;
        public SchedulerGroupType GroupType { get; set; }
        public SchedulerViewRepository Views { get; } = new SchedulerViewRepository();
        public DateNavigationBar DateNavigationBar { get; } = new DateNavigationBar();
        public SchedulerOptionsCustomization OptionsCustomization { get; } = new SchedulerOptionsCustomization();
        public TimeInterval LimitInterval { get; } = new TimeInterval();
        public SchedulerAppearance Appearance { get; } = new SchedulerAppearance();
        public IList<Appointment> SelectedAppointments => selected.AsReadOnly();
        public DateTime Start { get => start; set { start = value; Invalidate(); } }

        public SchedulerDataStorage DataStorage
        {
            get => dataStorage;
            set
            {
                if (dataStorage != null) dataStorage.Appointments.Changed -= AppointmentsChanged;
                dataStorage = value;
                if (dataStorage != null) dataStorage.Appointments.Changed += AppointmentsChanged;
                Invalidate();
            }
        }

        private void AppointmentsChanged(object sender, EventArgs e) { selected.RemoveAll(a => !dataStorage.Appointments.Contains(a)); Invalidate(); }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        /// <summary>The first day of the month shown.</summary>
        private DateTime MonthShown
        {
            get
            {
                var d = start;
                if (LimitInterval.Start > DateTime.MinValue && d < LimitInterval.Start) d = LimitInterval.Start;
                if (LimitInterval.End < DateTime.MaxValue && d > LimitInterval.End) d = LimitInterval.End;
                return new DateTime(d.Year, d.Month, 1);
            }
        }

        /// <summary>
        /// This stub always draws a six-week month grid, whatever ActiveViewType is set to. The
        /// DevExpress SchedulerControl instead shows its active view, which is a day view by
        /// default.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            placed.Clear();
            var first = MonthShown;
            var gridStart = first.AddDays(-(int)first.DayOfWeek);
            int headerH = Font.Height + 6;
            float cw = Width / 7f, ch = (Height - headerH) / 6f;
            var culture = CultureInfo.CurrentCulture;
            for (int d = 0; d < 7; d++)
                TextRenderer.DrawText(g, culture.DateTimeFormat.GetAbbreviatedDayName((DayOfWeek)d), Font, new Rectangle((int)(d * cw), 0, (int)cw, headerH), ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            var apts = dataStorage == null ? new List<Appointment>() : dataStorage.Appointments.Cast<Appointment>().ToList();
            var aptFont = Appearance.Appointment.Font ?? Font;
            for (int i = 0; i < 42; i++)
            {
                var day = gridStart.AddDays(i);
                var cell = new Rectangle((int)(i % 7 * cw), headerH + (int)(i / 7 * ch), (int)cw, (int)ch);
                bool inMonth = day.Month == first.Month && day >= LimitInterval.Start && day <= LimitInterval.End;
                using (var b = new SolidBrush(inMonth ? Color.White : Color.FromArgb(240, 240, 240))) g.FillRectangle(b, cell);
                g.DrawRectangle(Pens.LightGray, cell);
                TextRenderer.DrawText(g, day.Day.ToString(), Font, new Point(cell.Left + 2, cell.Top + 2), inMonth ? ForeColor : Color.Gray);
                int y = cell.Top + Font.Height + 4;
                foreach (var a in apts.Where(a => a.Start.Date <= day && (a.End.Date >= day || (a.End <= a.Start && a.Start.Date == day)) && (a.Start.Date == day || a.AllDay || a.End.Date >= day)))
                {
                    if (y + aptFont.Height > cell.Bottom) break;
                    var r = new Rectangle(cell.Left + 2, y, cell.Width - 4, aptFont.Height + 2);
                    using (var b = new SolidBrush(selected.Contains(a) ? Color.FromArgb(255, 200, 120) : Color.FromArgb(200, 220, 255))) g.FillRectangle(b, r);
                    TextRenderer.DrawText(g, a.Subject, aptFont, r, Color.Black, TextFormatFlags.EndEllipsis | TextFormatFlags.VerticalCenter);
                    if (!placed.ContainsKey(a)) placed[a] = r;
                    y += r.Height + 2;
                }
            }
        }

        /// <summary>A click selects the appointment under the mouse (or clears the selection).</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            var hit = placed.FirstOrDefault(p => p.Value.Contains(e.Location)).Key;
            if (!(OptionsCustomization.AllowAppointmentMultiSelect && (ModifierKeys & Keys.Control) != 0)) selected.Clear();
            if (hit != null && !selected.Contains(hit)) selected.Add(hit);
            Invalidate();
            base.OnMouseDown(e);
        }
    }
}
