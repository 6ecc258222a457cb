/*
 * Bootstrap-styled calendar editor built on ASPxCalendar: it redeclares a set of editor settings
 * with its own designer attributes, hides the base class's appearance members (theme, colors,
 * borders, fonts, images, element styles) from the designer, IntelliSense and markup
 * serialization, and swaps in Bootstrap properties, caption settings and a CSS class collection.
 * Rendering is delegated to one child BootstrapCalendarControl added in CreateControlHierarchy,
 * while PrepareControlHierarchy is left empty. On the client side it registers Bootstrap system
 * CSS and its own script resource, names the client object class, and passes loading panel
 * settings and the CSS class map into the client object's creation properties. The lazily created
 * CssClasses instance is the shared state here: it feeds the client properties, the
 * IBootstrapEditorCssClassesOwner interface and view state tracking.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Utils.Design;

	/// <summary>
	/// The class-level attributes put the control in the designer toolbox, attach a design-time
	/// designer, and tie licensing to BootstrapLicenseProvider, which the parameterless constructor
	/// checks through LicenseUtils.ValidateLicense.
	/// </summary>
	[DXWebToolboxItem(true)]
	[DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapCalendarDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[LicenseProviderAttribute(typeof(BootstrapLicenseProvider))]
	[DXClientDocumentationProviderWeb("BootstrapCalendar")]
	public class BootstrapCalendar : ASPxCalendar, ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		/// <summary>
		/// Script resource name passed, together with typeof(BootstrapCalendar), to
		/// RegisterIncludeScript in RegisterEditorIncludeScripts; it must name the resource that
		/// defines the client class returned by GetClientObjectClassName.
		/// </summary>
		protected internal const string BSCalendarScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.Calendar.js";

		/// <summary>
		/// Backing field for CssClasses; it stays null until the CssClasses getter,
		/// GetStateManagedObjects or the interface property first reads it.
		/// </summary>
		BootstrapCalendarCssClasses cssClasses;
		/// <summary>
		/// Only this constructor validates the license; the owner-control overload below passes
		/// straight to the base and performs no check of its own.
		/// </summary>
		public BootstrapCalendar() {
			LicenseUtils.ValidateLicense(typeof(BootstrapCalendar));
		}
		/// <summary>
		/// Used when another control owns this calendar; the owner is handed to the ASPxCalendar
		/// constructor unchanged.
		/// </summary>
		public BootstrapCalendar(ASPxWebControl ownerControl) : base(ownerControl) { }

		/// <summary>
		/// Reports this type instead of ASPxCalendar, so base licensing logic that asks for the
		/// license type checks the Bootstrap control.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapCalendar);
		}
		#region Editor properties
		/// <summary>
		/// MinDate and MaxDate are redeclared with new only to attach this control's attributes;
		/// the values live in the base properties, so reading through an ASPxCalendar reference
		/// sees the same dates.
		/// </summary>
		[
		Category("Misc"),
		Description("Gets or sets the minimum date allowed to be entered into the editor by an end-user."),
		DefaultValue(typeof(DateTime), ""),
		AutoFormatDisable
		]
		public new DateTime MinDate {
			get { return base.MinDate; }
			set { base.MinDate = value; }
		}
		[
		Category("Misc"),
		Description("Gets or sets the maximum date allowed to be entered into the editor by an end-user."),
		DefaultValue(typeof(DateTime), ""),
		AutoFormatDisable
		]
		public new DateTime MaxDate {
			get { return base.MaxDate; }
			set { base.MaxDate = value; }
		}
		/// <summary>
		/// Each of these boolean settings forwards to the base member of the same name;
		/// DefaultValue(true) tells the designer serializer to omit the property from markup while
		/// it is true, so a false value is the only one written out.
		/// </summary>
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether weekend days are highlighted within the calendar."),
		DefaultValue(true), AutoFormatDisable]
		public new bool HighlightWeekends {
			get { return base.HighlightWeekends; }
			set { base.HighlightWeekends = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether a day that corresponds to today's date is highlighted within the calendar."),
		DefaultValue(true), AutoFormatDisable]
		public new bool HighlightToday {
			get { return base.HighlightToday; }
			set { base.HighlightToday = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether the Clear button is displayed within the calendar's footer."),
		DefaultValue(true), AutoFormatDisable]
		public new bool ShowClearButton {
			get { return base.ShowClearButton; }
			set { base.ShowClearButton = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether the heading for the days of the week is displayed."),
		DefaultValue(true), AutoFormatDisable]
		public new bool ShowDayHeaders {
			get { return base.ShowDayHeaders; }
			set { base.ShowDayHeaders = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether the calendar's title heading is displayed."),
		DefaultValue(true), AutoFormatDisable]
		public new bool ShowHeader {
			get { return base.ShowHeader; }
			set { base.ShowHeader = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether the Today button is displayed within the calendar's footer."),
		DefaultValue(true), AutoFormatDisable]
		public new bool ShowTodayButton {
			get { return base.ShowTodayButton; }
			set { base.ShowTodayButton = value; }
		}
		[
		Category("Appearance"),
		Description("Gets or sets a value that specifies whether the week number section is displayed within the calendar."),
		DefaultValue(true), AutoFormatDisable]
		public new bool ShowWeekNumbers {
			get { return base.ShowWeekNumbers; }
			set { base.ShowWeekNumbers = value; }
		}
		#endregion
		#region Bootstrap properties
		/// <summary>
		/// The cast assumes the base returns a BootstrapEditorValidationSettings instance; if it
		/// returned any other type, this getter would throw InvalidCastException.
		/// </summary>
		[
	Description("Gets the editor's validation settings."),
	DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Category("Validation"), AutoFormatEnable(),
	PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapEditorValidationSettings ValidationSettings {
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
	/// <summary>
	/// Caption settings come from the BootstrapCalendarProperties object created in
	/// CreateProperties, so they are the same instance GetRequiredMark and GetOptionalMark read.
	/// </summary>
	[
	Category("Settings"),
	PersistenceMode(PersistenceMode.InnerProperty),
	Description("Provides access to the editor caption settings."),
	DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable()
		]
		public BootstrapEditorCaptionSettings CaptionSettings {
			get { return Properties.CaptionSettings; }
		}
		/// <summary>
		/// As with ValidationSettings, the cast relies on the base exposing a
		/// BootstrapCalendarFastNavProperties instance and would throw InvalidCastException
		/// otherwise.
		/// </summary>
		[
	Description("Gets the settings of the calendar's dropdown fast navigation panel."),
	DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Category("Settings"), AutoFormatDisable,
	PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapCalendarFastNavProperties FastNavProperties {
			get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; }
		}
		[
	Category("Appearance"),
	DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Provides access to CSS classes applied to visual elements of the Calendar control."),
	AutoFormatEnable(),
	PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapCalendarCssClasses CssClasses {
			// Lazily creates the collection with this control as owner, so every caller, including
			// the client property builder, the interface property and view state tracking, shares
			// one instance.
			get {
				if(cssClasses == null) cssClasses = new BootstrapCalendarCssClasses(this);
				return cssClasses;
			}
		}
		#endregion
		#region hide properties
		/// <summary>
		/// The members in this region keep the base storage but are marked never browsable and
		/// hidden from serialization, so designers and markup stop persisting them; styling is
		/// expected to come from CssClasses instead. Members declared override replace the virtual
		/// base member for all callers, while those declared new only hide it for
		/// BootstrapCalendar-typed references.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		/// <summary>
		/// Read-only object properties such as BackgroundImage and Border return the base
		/// instances; with serialization visibility Hidden their contents are not written to markup
		/// even if code changes them.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override BorderWrapper Border { get { return base.Border; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override FontInfo Font { get { return base.Font; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		/// <summary>
		/// CssClass is also marked Localizable(false), so localization tooling does not pick it up
		/// as a resource.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false),
		Localizable(false)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		/// <summary>
		/// The base caption styles are hidden because caption appearance is configured through
		/// CaptionSettings.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		/// <summary>
		/// AccessibilityCompliant and RightToLeft are hidden from the designer, but their setters
		/// still forward to the base, so values set in code remain in effect.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		/// <summary>
		/// Height is hidden but still stored in the base; only the designer and serializer ignore
		/// it.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		/// <summary>
		/// The per-element calendar styles below (day headers, week numbers, days, today, header,
		/// footer, fast navigation) all return base style objects that the designer no longer
		/// exposes.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayHeaderStyle { get { return base.DayHeaderStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle WeekNumberStyle { get { return base.WeekNumberStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayStyle { get { return base.DayStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DaySelectedStyle { get { return base.DaySelectedStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayOtherMonthStyle { get { return base.DayOtherMonthStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayWeekendStyle { get { return base.DayWeekendStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayOutOfRangeStyle { get { return base.DayOutOfRangeStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle DayDisabledStyle { get { return base.DayDisabledStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle TodayStyle { get { return base.TodayStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarHeaderFooterStyle HeaderStyle { get { return base.HeaderStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarHeaderFooterStyle FooterStyle { get { return base.FooterStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarFastNavStyle FastNavStyle { get { return base.FastNavStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle FastNavItemAreaStyle { get { return base.FastNavItemAreaStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle FastNavMonthAreaStyle { get { return base.FastNavMonthAreaStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarElementStyle FastNavYearAreaStyle { get { return base.FastNavYearAreaStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarFastNavItemStyle FastNavItemStyle { get { return base.FastNavItemStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarFastNavItemStyle FastNavItemOtherPeriodStyle { get { return base.FastNavItemOtherPeriodStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarFastNavItemStyle FastNavMonthStyle { get { return base.FastNavMonthStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarFastNavItemStyle FastNavYearStyle { get { return base.FastNavYearStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarHeaderFooterStyle FastNavFooterStyle { get { return base.FastNavFooterStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new CalendarHeaderFooterStyle FastNavHeaderStyle { get { return base.FastNavHeaderStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new Paddings MonthGridPaddings { get { return base.MonthGridPaddings; } }
		/// <summary>
		/// Navigation and fast-navigation images are hidden the same way; the getters still return
		/// the base ImageProperties objects.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImagePropertiesEx PrevYearImage { get { return base.PrevYearImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImagePropertiesEx PrevMonthImage { get { return base.PrevMonthImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties FastNavPrevPeriodImage { get { return base.FastNavPrevPeriodImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImagePropertiesEx NextYearImage { get { return base.NextYearImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImagePropertiesEx NextMonthImage { get { return base.NextMonthImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties  FastNavNextPeriodImage { get { return base.FastNavNextPeriodImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties  FastNavPrevYearImage { get { return base.FastNavPrevYearImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties FastNavNextYearImage { get { return base.FastNavNextYearImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties  FastNavHeaderBackElementImage { get { return base.FastNavHeaderBackElementImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties  FastNavHeaderBackElementRtlImage { get { return base.FastNavHeaderBackElementRtlImage; } }
		/// <summary>
		/// Loading panel image and styles are hidden; loading panel behavior reaches the client
		/// through SettingsLoadingPanel in GetCreateClientObjectProperties.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new LoadingDivStyle LoadingDivStyle { get { return base.LoadingDivStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new LoadingPanelStyle LoadingPanelStyle { get { return base.LoadingPanelStyle; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new DefaultBoolean RenderIFrameForPopupElements {
			get { return base.RenderIFrameForPopupElements; }
			set { base.RenderIFrameForPopupElements = value; }
		}
		/// <summary>
		/// ParentImages and ParentStyles keep working setters over the base values but are excluded
		/// from designer and serializer.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion
		/// <summary>
		/// Narrows Properties to BootstrapCalendarProperties; the cast holds because
		/// CreateProperties below creates that type.
		/// </summary>
		protected internal new BootstrapCalendarProperties Properties { get { return (BootstrapCalendarProperties)base.Properties; } }
		/// <summary>
		/// Supplies the Bootstrap properties object the base stores and returns from Properties;
		/// changing the created type would break the casts in Properties and CaptionSettings.
		/// </summary>
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapCalendarProperties(this);
		}
		/// <summary>
		/// Exposes the base caption text at protected internal access so code elsewhere in the
		/// assembly can read it.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		/// <summary>
		/// Returns an empty string when ShowRequiredMark() is false, otherwise the RequiredMark
		/// text from CaptionSettings.
		/// </summary>
		protected internal string GetRequiredMark() {
			if(!ShowRequiredMark())
				return "";
			return CaptionSettings.RequiredMark;
		}
		/// <summary>
		/// Same pattern as GetRequiredMark: an empty string unless ShowOptionalMark() is true, then
		/// the OptionalMark text from CaptionSettings.
		/// </summary>
		protected internal string GetOptionalMark() {
			if(!ShowOptionalMark())
				return "";
			return CaptionSettings.OptionalMark;
		}
		/// <summary>
		/// Replaces the base registration without calling it, so only the Bootstrap system CSS is
		/// registered, with DesignMode passed along.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// The control style is a plain AppearanceStyle instead of the base editor style type.
		/// </summary>
		protected override Style CreateControlStyle() {
			return new AppearanceStyle();
		}
		/// <summary>
		/// Ties state include script registration directly to whether client script is enabled for
		/// this control.
		/// </summary>
		protected override bool IsStateIncludeScriptEnabled() {
			return IsScriptEnabled();
		}
		/// <summary>
		/// Base properties are collected first, then loading panel properties only when the control
		/// has a loading panel and it is enabled, with HasLoadingDiv() passed on. The cssClasses
		/// entry is added with IDictionary.Add, so if an entry with that key were already present,
		/// a Hashtable-backed dictionary would throw ArgumentException.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled) {
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			}
			properties.Add("cssClasses", CssClasses.GetClientCssClasses()); 
		}
		/// <summary>
		/// Registration order is base editor scripts, popup utilities, Bootstrap base scripts, then
		/// this calendar's own resource under BSCalendarScriptResourceName.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			RegisterPopupUtilsScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapCalendar), BSCalendarScriptResourceName);
		}
		/// <summary>
		/// The whole visual tree is one BootstrapCalendarControl that receives this control; the
		/// empty PrepareControlHierarchy below skips the base preparation step.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapCalendarControl(this));
		}
		protected override void PrepareControlHierarchy() { }
		/// <summary>
		/// Client type name the script framework instantiates; it has to match the class defined in
		/// the script registered in RegisterEditorIncludeScripts.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientCalendar";
		}
		/// <summary>
		/// Appends CssClasses to the base state-managed objects so its changes take part in view
		/// state; calling the getter here creates the collection if it does not exist yet.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new System.Web.UI.IStateManager[] { CssClasses });
		}
		/// <summary>
		/// Explicit interface implementation that returns the same lazily created
		/// BootstrapCalendarCssClasses instance, seen through its BootstrapEditorCssClassesBase
		/// type.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
	}
}
