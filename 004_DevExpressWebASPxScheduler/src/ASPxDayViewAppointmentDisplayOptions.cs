/*
 * Defines the web scheduler's appointment display options for the Day, Week, Month, Timeline and
 * Agenda views, each extending the matching shared options class. Every settable property works
 * the same way. An equal value returns early; otherwise the field is stored and OnChanged reports
 * the property name with the old and new values. Assign lets the base copy its own settings first,
 * then copies this type's fields inside a BeginUpdate/EndUpdate block. ResetCore calls the base
 * reset and then sets fixed defaults through the setters. AutoAdjustForeColor, and in Agenda also
 * SubjectAreaHeight and AllowMultiLineSubject, are re-declared read-only and hidden from designers
 * and serialization.
 */
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Controls;
using System.ComponentModel;
using DevExpress.XtraScheduler.Native;
namespace DevExpress.Web.ASPxScheduler {
	#region ASPxDayViewAppointmentDisplayOptions
	/// <summary>
	/// Day view options add a gap width and top and bottom indents for all-day appointments, and on
	/// reset also set the inherited column padding.
	/// </summary>
	public class ASPxDayViewAppointmentDisplayOptions : DayViewAppointmentDisplayOptions {
		/// <summary>
		/// Stays 0 until a setter or ResetCore assigns it; ResetCore and the DefaultValue attribute
		/// both use 4.
		/// </summary>
		private int appointmentGapWidth;
		/// <summary>
		/// Backs FirstAllDayAppointmentTopIndent; change events carry the property name, not this
		/// field name.
		/// </summary>
		private int firstAppointmentTopIndent;
		private int lastAppointmentBottomIndent;
		[DefaultValue(4), AutoFormatEnable]
		[XtraSerializableProperty]
		[NotifyParentProperty(true)]
		[Description("Specifies the width of the horizontal gap between appointments.")]
		public int AppointmentGapWidth {
			get { return appointmentGapWidth; }
			set {
				// Negative widths go to Exceptions.ThrowArgumentException before the field
				// changes; zero is accepted. In this file only this gap setter has such a check.
				if (value < 0)
					Exceptions.ThrowArgumentException("AppointmentGapWidth", value);
				// Equal values return early with no event. Going from 4 to 6 raises OnChanged with
				// old 4 and new 6, and setting 6 again does nothing.
				if (appointmentGapWidth == value) return;
				// The old value is captured before the write so the event args can report it.
				int oldValue = appointmentGapWidth;
				this.appointmentGapWidth = value;
				OnChanged(new BaseOptionChangedEventArgs("AppointmentGapWidth", oldValue, value));
			}
		}
		[DefaultValue(2), AutoFormatEnable]
		[XtraSerializableProperty]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the top indent for an appointment that lasts the entire day in the Day View.")]
		public int FirstAllDayAppointmentTopIndent {
			get { return firstAppointmentTopIndent; }
			set {
				// No range check here, so a negative indent is stored and reported as given.
				if (firstAppointmentTopIndent == value) return;
				int oldValue = firstAppointmentTopIndent;
				this.firstAppointmentTopIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("FirstAllDayAppointmentTopIndent", oldValue, value));
			}
		}
		[DefaultValue(2), AutoFormatEnable]
		[XtraSerializableProperty]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the bottom indent for an appointment that lasts the entire day in the Day View.")]
		public int LastAllDayAppointmentBottomIndent {
			get { return lastAppointmentBottomIndent; }
			set {
				if (lastAppointmentBottomIndent == value) return;
				int oldValue = lastAppointmentBottomIndent;
				this.lastAppointmentBottomIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("LastAllDayAppointmentBottomIndent", oldValue, value));
			}
		}
		/// <summary>
		/// Re-declares the base colour mode as get-only and hides it from property grids, code
		/// completion and both serializers; reads still return the base value.
		/// </summary>
		[Browsable(false), XtraSerializableProperty(XtraSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AdjustColorMode AutoAdjustForeColor {
			get { return base.AutoAdjustForeColor; }
		}
		/// <summary>
		/// base.Assign runs first, so inherited settings come across from any BaseOptions. The
		/// three Day view fields are copied only when the source is also an
		/// ASPxDayViewAppointmentDisplayOptions; otherwise they keep their current values.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxDayViewAppointmentDisplayOptions source = options as ASPxDayViewAppointmentDisplayOptions;
			if (source == null)
				return;
			// The copies go through the setters, so the no-change shortcut and change events still
			// apply. BeginUpdate and EndUpdate bracket them as one update, and finally makes
			// EndUpdate run even if a setter throws.
			try {
				BeginUpdate();
				this.AppointmentGapWidth = source.AppointmentGapWidth;
				this.FirstAllDayAppointmentTopIndent = source.FirstAllDayAppointmentTopIndent;
				this.LastAllDayAppointmentBottomIndent = source.LastAllDayAppointmentBottomIndent;
			}
			finally {
				EndUpdate();
			}
		}
		/// <summary>
		/// Runs after the base reset, so these values replace anything the base set. Each setter
		/// raises an event only when its value actually changes.
		/// </summary>
		protected internal override void ResetCore() {
			base.ResetCore();
			this.AppointmentGapWidth = 4;
			this.FirstAllDayAppointmentTopIndent = 2;
			this.LastAllDayAppointmentBottomIndent = 2;
			// Column padding belongs to the base class. The Day view sets it to left 2 and right 4
			// after base.ResetCore, replacing whatever the base reset left there.
			base.ColumnPadding.Left = 2;
			base.ColumnPadding.Right = 4;
		}
		/// <summary>
		/// Returns the inherited ColumnPadding that ResetCore adjusts; being virtual, a subclass
		/// can return a different padding.
		/// </summary>
		protected internal virtual SchedulerColumnPadding GetColumnPadding() { return base.ColumnPadding; }
	}
	#endregion
	#region ASPxWeekViewAppointmentDisplayOptions
	/// <summary>
	/// Week view options hold the same three values as the Day view, named for any appointment
	/// rather than all-day ones. Nothing is range-checked and reset does not touch column padding.
	/// </summary>
	public class ASPxWeekViewAppointmentDisplayOptions : WeekViewAppointmentDisplayOptions {
		private int appointmentGapWidth;
		private int firstAppointmentTopIndent;
		private int lastAppointmentBottomIndent;
		[DefaultValue(4)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Specifies the width of the horizontal gap between appointments.")]
		public int AppointmentGapWidth {
			get { return appointmentGapWidth; }
			set {
				// There is no negative check here, so any int is stored and reported.
				if (appointmentGapWidth == value) return;
				int oldValue = appointmentGapWidth;
				this.appointmentGapWidth = value;
				OnChanged(new BaseOptionChangedEventArgs("AppointmentGapWidth", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment top indent in the Week View.")]
		public int FirstAppointmentTopIndent {
			get { return firstAppointmentTopIndent; }
			set {
				if (firstAppointmentTopIndent == value) return;
				int oldValue = firstAppointmentTopIndent;
				this.firstAppointmentTopIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("FirstAppointmentTopIndent", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment bottom indent in the Week View.")]
		public int LastAppointmentBottomIndent {
			get { return lastAppointmentBottomIndent; }
			set {
				if (lastAppointmentBottomIndent == value) return;
				int oldValue = lastAppointmentBottomIndent;
				this.lastAppointmentBottomIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("LastAppointmentBottomIndent", oldValue, value));
			}
		}
		[Browsable(false)]
		[XtraSerializableProperty(XtraSerializationVisibility.Hidden)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new AdjustColorMode AutoAdjustForeColor { get { return base.AutoAdjustForeColor; } }
		/// <summary>
		/// Same order as the Day view: base settings first, then the three Week fields only when
		/// the source is an ASPxWeekViewAppointmentDisplayOptions.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxWeekViewAppointmentDisplayOptions source = options as ASPxWeekViewAppointmentDisplayOptions;
			if (source == null)
				return;
			try {
				BeginUpdate();
				this.AppointmentGapWidth = source.AppointmentGapWidth;
				this.FirstAppointmentTopIndent = source.FirstAppointmentTopIndent;
				this.LastAppointmentBottomIndent = source.LastAppointmentBottomIndent;
			}
			finally {
				EndUpdate();
			}
		}
		/// <summary>
		/// Resets to 4, 2 and 2 after the base reset; column padding is left as the base sets it.
		/// </summary>
		protected internal override void ResetCore() {
			base.ResetCore();
			this.AppointmentGapWidth = 4;
			this.FirstAppointmentTopIndent = 2;
			this.LastAppointmentBottomIndent = 2;
		}
	}
	#endregion
	#region ASPxMonthViewAppointmentDisplayOptions
	/// <summary>
	/// Month view options mirror the Week view ones, storing the same three values with the same
	/// unchecked setters.
	/// </summary>
	public class ASPxMonthViewAppointmentDisplayOptions : MonthViewAppointmentDisplayOptions {
		private int appointmentGapWidth;
		private int firstAppointmentTopIndent;
		private int lastAppointmentBottomIndent;
		[DefaultValue(4)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Specifies the width of the horizontal gap between appointments.")]
		public int AppointmentGapWidth {
			get { return appointmentGapWidth; }
			set {
				if (appointmentGapWidth == value) return;
				int oldValue = appointmentGapWidth;
				this.appointmentGapWidth = value;
				OnChanged(new BaseOptionChangedEventArgs("AppointmentGapWidth", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment top indent in the Month (Multi-Week) View.")]
		public int FirstAppointmentTopIndent {
			get { return firstAppointmentTopIndent; }
			set {
				if (firstAppointmentTopIndent == value) return;
				int oldValue = firstAppointmentTopIndent;
				this.firstAppointmentTopIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("FirstAppointmentTopIndent", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment bottom indent in the Month (Multi-Week) View.")]
		public int LastAppointmentBottomIndent {
			get { return lastAppointmentBottomIndent; }
			set {
				if (lastAppointmentBottomIndent == value) return;
				int oldValue = lastAppointmentBottomIndent;
				this.lastAppointmentBottomIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("LastAppointmentBottomIndent", oldValue, value));
			}
		}
		[Browsable(false), XtraSerializableProperty(XtraSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AdjustColorMode AutoAdjustForeColor { get { return base.AutoAdjustForeColor; } }
		/// <summary>
		/// Copies base settings, then the Month fields only from another
		/// ASPxMonthViewAppointmentDisplayOptions, inside one update block that EndUpdate always
		/// closes.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxMonthViewAppointmentDisplayOptions source = options as ASPxMonthViewAppointmentDisplayOptions;
			if (source == null)
				return;
			try {
				BeginUpdate();
				this.AppointmentGapWidth = source.AppointmentGapWidth;
				this.FirstAppointmentTopIndent = source.FirstAppointmentTopIndent;
				this.LastAppointmentBottomIndent = source.LastAppointmentBottomIndent;
			}
			finally {
				EndUpdate();
			}
		}
		protected internal override void ResetCore() {
			base.ResetCore();
			this.AppointmentGapWidth = 4;
			this.FirstAppointmentTopIndent = 2;
			this.LastAppointmentBottomIndent = 2;
		}
	}
	#endregion
	#region ASPxTimelineViewAppointmentDisplayOptions
	/// <summary>
	/// Timeline view options repeat the same three values, setters, copy rules and reset defaults
	/// of 4, 2 and 2.
	/// </summary>
	public class ASPxTimelineViewAppointmentDisplayOptions : TimelineViewAppointmentDisplayOptions {
		private int appointmentGapWidth;
		private int firstAppointmentTopIndent;
		private int lastAppointmentBottomIndent;
		[DefaultValue(4)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Specifies the width of the horizontal gap between appointments.")]
		public int AppointmentGapWidth {
			get { return appointmentGapWidth; }
			set {
				if (appointmentGapWidth == value) return;
				int oldValue = appointmentGapWidth;
				this.appointmentGapWidth = value;
				OnChanged(new BaseOptionChangedEventArgs("AppointmentGapWidth", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment top indent in the Timeline View.")]
		public int FirstAppointmentTopIndent {
			get { return firstAppointmentTopIndent; }
			set {
				if (firstAppointmentTopIndent == value) return;
				int oldValue = firstAppointmentTopIndent;
				this.firstAppointmentTopIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("FirstAppointmentTopIndent", oldValue, value));
			}
		}
		[DefaultValue(2)]
		[XtraSerializableProperty]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets an appointment bottom indent in the Timeline View.")]
		public int LastAppointmentBottomIndent {
			get { return lastAppointmentBottomIndent; }
			set {
				if (lastAppointmentBottomIndent == value) return;
				int oldValue = lastAppointmentBottomIndent;
				this.lastAppointmentBottomIndent = value;
				OnChanged(new BaseOptionChangedEventArgs("LastAppointmentBottomIndent", oldValue, value));
			}
		}
		[Browsable(false), XtraSerializableProperty(XtraSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AdjustColorMode AutoAdjustForeColor { get { return base.AutoAdjustForeColor; } }
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxTimelineViewAppointmentDisplayOptions source = options as ASPxTimelineViewAppointmentDisplayOptions;
			if (source == null)
				return;
			try {
				BeginUpdate();
				this.AppointmentGapWidth = source.AppointmentGapWidth;
				this.FirstAppointmentTopIndent = source.FirstAppointmentTopIndent;
				this.LastAppointmentBottomIndent = source.LastAppointmentBottomIndent;
			}
			finally {
				EndUpdate();
			}
		}
		protected internal override void ResetCore() {
			base.ResetCore();
			this.AppointmentGapWidth = 4;
			this.FirstAppointmentTopIndent = 2;
			this.LastAppointmentBottomIndent = 2;
		}
	}
	#endregion
	#region ASPxAgendaViewAppointmentDisplayOptions
	/// <summary>
	/// Agenda view options carry no gap or indent values. They add icon cell visibility, resource
	/// location and a time flag, and re-expose the base AppointmentHeight for designers.
	/// </summary>
	public class ASPxAgendaViewAppointmentDisplayOptions : AgendaViewAppointmentDisplayOptions {
		/// <summary>
		/// These fields have no DefaultValue attribute; ResetCore gives them AnyIconShown, Auto and
		/// true.
		/// </summary>
		AgendaIconCellVisibility iconCellVisibility;
		AgendaResourceLocation resourceLocation;
		bool showTime;
		/// <summary>
		/// Re-declared only to make AppointmentHeight visible in property grids and code
		/// completion. Reads and writes go straight to the base, so its value and change events are
		/// the base's.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Always), Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Gets or sets the height of a single appointment for the current View.")]
		public new int AppointmentHeight {
			get { return base.AppointmentHeight; }
			set { base.AppointmentHeight = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Always), Browsable(true)]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Gets or sets a value specifying whether an icon cell is visible in Agenda View.")]
		public AgendaIconCellVisibility IconCellVisibility {
			get { return iconCellVisibility; }
			set {
				if (iconCellVisibility == value)
					return;
				AgendaIconCellVisibility oldValue = iconCellVisibility;
				this.iconCellVisibility = value;
				OnChanged(new BaseOptionChangedEventArgs("IconCellVisibility", oldValue, value));
			}
		}
		[NotifyParentProperty(true)]
		[Description("Gets or sets the resource location")]
		[EditorBrowsable(EditorBrowsableState.Always), Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public AgendaResourceLocation ResourceLocation {
			get { return resourceLocation; }
			set {
				if (resourceLocation == value) return;
				AgendaResourceLocation oldValue = resourceLocation;
				this.resourceLocation = value;
				OnChanged(new BaseOptionChangedEventArgs("ResourceLocation", oldValue, value));
			}
		}
		[NotifyParentProperty(true)]
		[Description("Gets or sets a value specifying whether the time is shown for appointments in Agenda View.")]
		[EditorBrowsable(EditorBrowsableState.Always), Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public bool ShowTime {
			get { return showTime; }
			set {
				if (showTime == value) return;
				bool oldValue = showTime;
				this.showTime = value;
				OnChanged(new BaseOptionChangedEventArgs("ShowTime", oldValue, value));
			}
		}
		[Browsable(false), XtraSerializableProperty(XtraSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AdjustColorMode AutoAdjustForeColor {
			get { return base.AutoAdjustForeColor; }
		}
		/// <summary>
		/// Read-only and hidden like AutoAdjustForeColor; reads return the base value.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new int SubjectAreaHeight {
			get { return base.SubjectAreaHeight; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AllowMultiLineSubject {
			get { return base.AllowMultiLineSubject; }
		}
		/// <summary>
		/// Only the three Agenda fields are copied after base.Assign. AppointmentHeight is not
		/// copied here because it forwards to the base.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxAgendaViewAppointmentDisplayOptions source = options as ASPxAgendaViewAppointmentDisplayOptions;
			if (source == null)
				return;
			try {
				BeginUpdate();
				this.IconCellVisibility = source.IconCellVisibility;
				this.ResourceLocation = source.ResourceLocation;
				this.ShowTime = source.ShowTime;
			}
			finally {
				EndUpdate();
			}
		}
		/// <summary>
		/// After the base reset, each setter raises an event only when the value differs from the
		/// current one.
		/// </summary>
		protected internal override void ResetCore() {
			base.ResetCore();
			this.IconCellVisibility = AgendaIconCellVisibility.AnyIconShown;
			this.ResourceLocation = AgendaResourceLocation.Auto;
			this.ShowTime = true;
		}
	}
	#endregion
}
