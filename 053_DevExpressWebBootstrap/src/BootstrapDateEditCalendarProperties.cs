/*
 * Configures the drop-down calendar of a Bootstrap date editor by deriving from the standard date
 * edit calendar properties and supplying Bootstrap-specific sub-objects. The protected Create
 * overrides return Bootstrap-typed fast navigation, validation, caption and adaptivity objects,
 * and the typed getters cast the base values back to those types, so each pair must stay in step.
 * CSS classes live in a lazily created field of this class, are copied in Assign and are added to
 * the view state objects. The many style and image properties are redeclared only to hide them
 * from designers and serialization.
 */
using System;
using System.Drawing.Design;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Data.Utils;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Apart from CssClasses, every public member here either delegates to the base or narrows its
    /// type; the CSS classes field is the only state this class adds.
    /// </summary>
    public class BootstrapDateEditCalendarProperties : DateEditCalendarProperties {
        /// <summary>
        /// Null until the CssClasses getter first runs; it is read only through that getter, so
        /// Assign and GetStateManagedObjects always get an instance.
        /// </summary>
        private BootstrapDateEditCalendarCssClasses cssClasses;
        public BootstrapDateEditCalendarProperties() : base() { }
        public BootstrapDateEditCalendarProperties(IPropertiesOwner owner) : base(owner) { }
        #region Options
        /// <summary>
        /// The option flags are redeclared with new only to attach DefaultValue(true) and designer
        /// attributes; the value itself is stored by the base. DefaultValue does not set anything
        /// at runtime, it only tells designers which value to omit from markup, so it has to match
        /// the base default to be accurate.
        /// </summary>
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether weekend days are highlighted within the calendar.")]
        public new bool HighlightWeekends {
            get { return base.HighlightWeekends; }
            set { base.HighlightWeekends = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether a day that corresponds to today's date is highlighted within the calendar.")]
        public new bool HighlightToday {
            get { return base.HighlightToday; }
            set { base.HighlightToday = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether the Clear button is displayed within the calendar's footer.")]
        public new bool ShowClearButton {
            get { return base.ShowClearButton; }
            set { base.ShowClearButton = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether the heading for the days of the week is displayed.")]
        public new bool ShowDayHeaders {
            get { return base.ShowDayHeaders; }
            set { base.ShowDayHeaders = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether the calendar's title heading is displayed.")]
        public new bool ShowHeader {
            get { return base.ShowHeader; }
            set { base.ShowHeader = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether the Today button is displayed within the calendar's footer.")]
        public new bool ShowTodayButton {
            get { return base.ShowTodayButton; }
            set { base.ShowTodayButton = value; }
        }
        [DefaultValue(true), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets a value that specifies whether the week number section is displayed within the calendar.")]
        public new bool ShowWeekNumbers {
            get { return base.ShowWeekNumbers; }
            set { base.ShowWeekNumbers = value; }
        }
        #endregion

        /// <summary>
        /// Hides the base CssClasses and returns an instance held by this class, so values set here
        /// reach Assign and view state only through the code below.
        /// </summary>
        [AutoFormatEnable, NotifyParentProperty(true), Description("Provides access to CSS classes applied to visual elements of the Date Edit control's drop-down calendar."),
        PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapDateEditCalendarCssClasses CssClasses {
            get {
                // Lazy creation on the first read from any caller, including Assign and
                // GetStateManagedObjects, so the getter never returns null.
                if(cssClasses == null)
                    cssClasses = new BootstrapDateEditCalendarCssClasses();
                return cssClasses;
            }
        }

        #region FastNav
        /// <summary>
        /// The cast relies on CreateFastNavProperties below returning
        /// BootstrapCalendarFastNavProperties; if that factory returned another type, this getter
        /// would throw InvalidCastException.
        /// </summary>
        [AutoFormatDisable, NotifyParentProperty(true), Description("Gets the settings of the calendar's dropdown fast navigation panel."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapCalendarFastNavProperties FastNavProperties { get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; } }
        #endregion

        /// <summary>
        /// The cast matches CreateCalendarAdaptivitySettings below, so callers get the Bootstrap
        /// adaptivity settings with the 767 default switch width.
        /// </summary>
        [AutoFormatDisable, NotifyParentProperty(true), Description(""), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapDateEditCalendarAdaptivitySettings SettingsAdaptivity { get { return (BootstrapDateEditCalendarAdaptivitySettings)base.SettingsAdaptivity; } }

        /// <summary>
        /// Hidden from designers and never serialized, but still returns the Bootstrap validation
        /// settings built by CreateValidationSettings, so code can reach them at runtime.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }

        /// <summary>
        /// Reads CaptionSettingsInternal rather than base.CaptionSettings and is protected
        /// internal, so only this assembly and subclasses see the Bootstrap caption type; the cast
        /// matches CreateCaptionSettings.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)CaptionSettingsInternal; } }

        /// <summary>
        /// Copies the base state first, then the CSS classes only when the source is also this
        /// type; any other PropertiesBase leaves the current CSS classes unchanged. Reading
        /// src.CssClasses also creates the source's instance if it had none yet.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            // The as cast yields null for any other properties type, which skips the CSS class
            // copy.
            BootstrapDateEditCalendarProperties src = source as BootstrapDateEditCalendarProperties;
            if(src != null) {
                CssClasses.Assign(src.CssClasses);
            }
        }
        /// <summary>
        /// Supplies the Bootstrap fast navigation type that FastNavProperties casts to, passing
        /// this properties object as its owner.
        /// </summary>
        protected override CalendarFastNavProperties CreateFastNavProperties() {
            return new BootstrapCalendarFastNavProperties(this);
        }

        /// <summary>
        /// Unlike the other factories, passes Owner instead of this, through a static factory on
        /// BootstrapEditorValidationSettings; the ValidationSettings getter casts the result back
        /// to that type.
        /// </summary>
        protected override ValidationSettings CreateValidationSettings() {
            return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
        }

        /// <summary>
        /// Builds the Bootstrap caption type that the CaptionSettings getter casts
        /// CaptionSettingsInternal to.
        /// </summary>
        protected override CaptionSettingsBase CreateCaptionSettings() {
            return new BootstrapEditorCaptionSettings(this);
        }

        /// <summary>
        /// Gives the calendar the Bootstrap adaptivity settings, whose single-month switch width
        /// defaults to 767; SettingsAdaptivity casts to this type.
        /// </summary>
        protected override CalendarAdaptivitySettings CreateCalendarAdaptivitySettings() {
            return new BootstrapDateEditCalendarAdaptivitySettings(this);
        }

        #region UnsupportedProperties
        /// <summary>
        /// Each member in this region is redeclared only to hide it: it is left out of the property
        /// grid, IntelliSense and designer serialization, while the getter still returns the base
        /// object, so code that reads it keeps working. Because these use new, code holding the
        /// object as the base type reaches the base property directly.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new EditStyleBase Style { get { return base.Style; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
        /// <summary>
        /// EnableFocusedStyle and FocusedStyle are overridden rather than hidden; both accessors
        /// only delegate, so just the designer attributes change.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public override bool EnableFocusedStyle {
            get { return base.EnableFocusedStyle; }
            set { base.EnableFocusedStyle = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }

        /// <summary>
        /// The calendar element styles follow the same hiding pattern, leaving CssClasses as the
        /// styling entry that designers still show.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayHeaderStyle { get { return base.DayHeaderStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle WeekNumberStyle { get { return base.WeekNumberStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayStyle { get { return base.DayStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DaySelectedStyle { get { return base.DaySelectedStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayOtherMonthStyle { get { return base.DayOtherMonthStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayWeekendStyle { get { return base.DayWeekendStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayOutOfRangeStyle { get { return base.DayOutOfRangeStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle DayDisabledStyle { get { return base.DayDisabledStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle TodayStyle { get { return base.TodayStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarHeaderFooterStyle HeaderStyle { get { return base.HeaderStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarHeaderFooterStyle FooterStyle { get { return base.FooterStyle; } }
        /// <summary>
        /// Fast navigation styles are hidden while FastNavProperties itself stays visible to
        /// designers.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarFastNavStyle FastNavStyle { get { return base.FastNavStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle FastNavItemAreaStyle { get { return base.FastNavItemAreaStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle FastNavMonthAreaStyle { get { return base.FastNavMonthAreaStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarElementStyle FastNavYearAreaStyle { get { return base.FastNavYearAreaStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarFastNavItemStyle FastNavItemStyle { get { return base.FastNavItemStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarFastNavItemStyle FastNavItemOtherPeriodStyle { get { return base.FastNavItemOtherPeriodStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarFastNavItemStyle FastNavMonthStyle { get { return base.FastNavMonthStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarFastNavItemStyle FastNavYearStyle { get { return base.FastNavYearStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarHeaderFooterStyle FastNavFooterStyle { get { return base.FastNavFooterStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new CalendarHeaderFooterStyle FastNavHeaderStyle { get { return base.FastNavHeaderStyle; } }

        /// <summary>
        /// The month grid paddings are hidden the same way and still return the base Paddings
        /// object.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new Paddings MonthGridPaddings { get { return base.MonthGridPaddings; } }

        /// <summary>
        /// Navigation and fast navigation images are hidden the same way; the ImagePropertiesEx and
        /// ImageProperties objects come from the base unchanged.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImagePropertiesEx PrevYearImage { get { return base.PrevYearImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImagePropertiesEx PrevMonthImage { get { return base.PrevMonthImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImagePropertiesEx NextYearImage { get { return base.NextYearImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImagePropertiesEx NextMonthImage { get { return base.NextMonthImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavNextPeriodImage { get { return base.FastNavNextPeriodImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavPrevPeriodImage { get { return base.FastNavPrevPeriodImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavHeaderBackElementImage { get { return base.FastNavHeaderBackElementImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavHeaderBackElementRtlImage { get { return base.FastNavHeaderBackElementRtlImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavPrevYearImage { get { return base.FastNavPrevYearImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties FastNavNextYearImage { get { return base.FastNavNextYearImage; } }

        /// <summary>
        /// The loading panel image follows the same pattern as the images above.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
        #endregion
        /// <summary>
        /// Appends CssClasses to the base state-managed objects so its view state is tracked, saved
        /// and loaded with the rest; without it, CSS class values set after tracking starts would
        /// not survive a postback. Calling the getter here also creates the instance if needed.
        /// </summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
        }

    }
}
