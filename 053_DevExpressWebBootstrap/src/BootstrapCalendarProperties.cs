/*
 * Adapts the calendar editor's settings for Bootstrap rendering by deriving from
 * CalendarProperties and adding no state of its own. The date bounds and the show/highlight
 * switches are redeclared to carry their own designer metadata, and their getters and setters only
 * forward to the base. Three factory overrides make the base build Bootstrap-typed validation,
 * fast-navigation and caption objects. The matching typed properties cast the base values back to
 * those types. The remaining style, image, padding and CSS members are hidden from the property
 * grid, IntelliSense and designer serialization, but still return or accept the base values at
 * runtime.
 */
using System;
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;

using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Utils;
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.XtraScheduler.Native;
	using DevExpress.XtraScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	/// <summary>
	/// Declares no fields, so every member here changes only metadata, visibility, or the type of
	/// sub-objects the base ends up holding.
	/// </summary>
	public class BootstrapCalendarProperties : CalendarProperties {
		/// <summary>
		/// Both constructors only delegate to the matching base constructor and add no setup, so
		/// any initialization order is the base's.
		/// </summary>
		public BootstrapCalendarProperties() : base() { }
		public BootstrapCalendarProperties(IPropertiesOwner owner)
			:
			base(owner) { }
		/// <summary>
		/// Because MinDate is redeclared with new rather than overridden, code holding a
		/// CalendarProperties reference reaches the base property directly. This wrapper matters
		/// only to callers and designers that see the Bootstrap type, and it stores nothing itself.
		/// </summary>
		[DefaultValue(typeof(DateTime), ""), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarMinDate")]
		public new DateTime MinDate {
			get { return base.MinDate; }
			set { base.MinDate = value; }
		}
		/// <summary>
		/// Pairs with MinDate, and the setter passes the value to the base unchanged, so whatever
		/// rule relates the two bounds lives in the base.
		/// </summary>
		[DefaultValue(typeof(DateTime), ""), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarMaxDate")]
		public new DateTime MaxDate {
			get { return base.MaxDate; }
			set { base.MaxDate = value; }
		}
		/// <summary>
		/// DefaultValue(true) tells the designer and markup serializer that true need not be
		/// persisted and is the reset value. The attribute assigns nothing, so the actual initial
		/// value still comes from the base getter.
		/// </summary>
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarHighlightWeekends")]
		public new bool HighlightWeekends {
			get { return base.HighlightWeekends; }
			set { base.HighlightWeekends = value; }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarHighlightToday")]
		public new bool HighlightToday {
			get { return base.HighlightToday; }
			set { base.HighlightToday = value; }
		}
		/// <summary>
		/// ShowClearButton is virtual in the base, so this override is reached even through a
		/// CalendarProperties reference. It only forwards, leaving behavior unchanged while
		/// attaching the Bootstrap metadata.
		/// </summary>
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarShowClearButton")]
		public override bool ShowClearButton {
			get { return base.ShowClearButton; }
			set { base.ShowClearButton = value; }
		}
		/// <summary>
		/// The day-header, header, today-button and week-number switches follow the same pattern as
		/// HighlightWeekends: hide the base member, declare true as the designer default, and
		/// forward both accessors.
		/// </summary>
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarShowDayHeaders")]
		public new bool ShowDayHeaders {
			get { return base.ShowDayHeaders; }
			set { base.ShowDayHeaders = value; }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarShowHeader")]
		public new bool ShowHeader {
			get { return base.ShowHeader; }
			set { base.ShowHeader = value; }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarShowTodayButton")]
		public new bool ShowTodayButton {
			get { return base.ShowTodayButton; }
			set { base.ShowTodayButton = value; }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable,
		DevExpressWebLocalizedDescription("CalendarShowWeekNumbers")]
		public new bool ShowWeekNumbers {
			get { return base.ShowWeekNumbers; }
			set { base.ShowWeekNumbers = value; }
		}
		/// <summary>
		/// The cast holds while the object came from CreateValidationSettings below; any other
		/// ValidationSettings subtype would make this getter throw InvalidCastException. With
		/// Content serialization and no setter, designers and markup edit the contained settings in
		/// place.
		/// </summary>
		[Category("Validation"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true),
		AutoFormatEnable, DevExpressWebLocalizedDescription("EditorValidationSettings"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		/// <summary>
		/// Relies on CreateFastNavProperties in the same way as ValidationSettings relies on its
		/// factory: the base value is cast, so it must be the BootstrapCalendarFastNavProperties
		/// that factory creates.
		/// </summary>
		[NotifyParentProperty(true), AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
		DevExpressWebLocalizedDescription("CalendarFastNavProperties")]
		public new BootstrapCalendarFastNavProperties FastNavProperties { get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; } }
		/// <summary>
		/// Reachable only inside the assembly or from subclasses, and hidden from designers. It
		/// reads the base's CaptionSettingsInternal and casts it, which works as long as
		/// CreateCaptionSettings supplied the object.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }
		/// <summary>
		/// Overrides the base factory so the fast-navigation settings are a
		/// BootstrapCalendarFastNavProperties, the type FastNavProperties casts to; the new object
		/// receives this instance.
		/// </summary>
		protected override CalendarFastNavProperties CreateFastNavProperties() {
			return new BootstrapCalendarFastNavProperties(this);
		}
		/// <summary>
		/// Unlike the other two factories, this one hands over Owner rather than this. The static
		/// helper chooses the concrete object, which must be a BootstrapEditorValidationSettings
		/// for the ValidationSettings cast to succeed.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		/// <summary>
		/// Supplies the caption object that CaptionSettings later casts, again passing this
		/// instance to it.
		/// </summary>
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		/// <summary>
		/// From here on, members are hidden three ways: Browsable(false) keeps them out of the
		/// property grid, EditorBrowsable(Never) keeps them out of IntelliSense, and
		/// DesignerSerializationVisibility.Hidden keeps them out of designer-generated markup. Code
		/// can still read and set them, and values still reach the base.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool ShowShadow {
			get { return base.ShowShadow; }
			set { base.ShowShadow = value; }
		}
		/// <summary>
		/// CssFilePath and CssPostfix are overridden rather than hidden, so the hiding attributes
		/// apply while any caller, including one typed as the base, still runs these forwarding
		/// accessors.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		/// <summary>
		/// Each style getter returns the base's own style object, so changes made through it land
		/// on that object even though designers neither show nor persist it.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style { get { return base.Style; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		/// <summary>
		/// Also an override, so hiding EnableFocusedStyle here does not stop base-typed code from
		/// setting it; the value is kept by the base.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		/// <summary>
		/// The calendar element styles for day headers, week numbers, days and their selected,
		/// other-month, weekend, out-of-range and disabled states are hidden the same way and keep
		/// their base types.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayHeaderStyle { get { return base.DayHeaderStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle WeekNumberStyle { get { return base.WeekNumberStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayStyle { get { return base.DayStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DaySelectedStyle { get { return base.DaySelectedStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayOtherMonthStyle { get { return base.DayOtherMonthStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayWeekendStyle { get { return base.DayWeekendStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayOutOfRangeStyle { get { return base.DayOutOfRangeStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle DayDisabledStyle { get { return base.DayDisabledStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle TodayStyle { get { return base.TodayStyle; } }
		/// <summary>
		/// The button, header and footer styles are hidden like the day styles and likewise forward
		/// to the base objects.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarHeaderFooterStyle HeaderStyle { get { return base.HeaderStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarHeaderFooterStyle FooterStyle { get { return base.FooterStyle; } }
		/// <summary>
		/// The fast-navigation styles through FastNavHeaderStyle are hidden like the others, even
		/// though FastNavProperties itself stays visible to designers.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarFastNavStyle FastNavStyle { get { return base.FastNavStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle FastNavItemAreaStyle { get { return base.FastNavItemAreaStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle FastNavMonthAreaStyle { get { return base.FastNavMonthAreaStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarElementStyle FastNavYearAreaStyle { get { return base.FastNavYearAreaStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarFastNavItemStyle FastNavItemStyle { get { return base.FastNavItemStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarFastNavItemStyle FastNavItemOtherPeriodStyle { get { return base.FastNavItemOtherPeriodStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarFastNavItemStyle FastNavMonthStyle { get { return base.FastNavMonthStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarFastNavItemStyle FastNavYearStyle { get { return base.FastNavYearStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarHeaderFooterStyle FastNavFooterStyle { get { return base.FastNavFooterStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CalendarHeaderFooterStyle FastNavHeaderStyle { get { return base.FastNavHeaderStyle; } }
		/// <summary>
		/// Paddings are hidden too, and the getter returns the base instance rather than a copy
		/// made here.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings MonthGridPaddings { get { return base.MonthGridPaddings; } }
		/// <summary>
		/// Each image property keeps the base's declared type, ImagePropertiesEx or
		/// ImageProperties, so the getter returns the base object without a cast.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagePropertiesEx PrevYearImage { get { return base.PrevYearImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagePropertiesEx PrevMonthImage { get { return base.PrevMonthImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavPrevPeriodImage { get { return base.FastNavPrevPeriodImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagePropertiesEx NextYearImage { get { return base.NextYearImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagePropertiesEx NextMonthImage { get { return base.NextMonthImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavNextPeriodImage { get { return base.FastNavNextPeriodImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavPrevYearImage { get { return base.FastNavPrevYearImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavNextYearImage { get { return base.FastNavNextYearImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavHeaderBackElementImage { get { return base.FastNavHeaderBackElementImage; } }
		/// <summary>
		/// The right-to-left back-element image is hidden separately from its left-to-right
		/// counterpart above, matching the base, which exposes both.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties FastNavHeaderBackElementRtlImage { get { return base.FastNavHeaderBackElementRtlImage; } }
		/// <summary>
		/// LoadingPanelImage is the last hidden member and, like the rest, only forwards to the
		/// base property.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
	}
}
