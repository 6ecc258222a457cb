/*
 * Exposes the scheduler view's dependency properties as strongly typed CLR properties, so callers
 * can read and assign them by name with compile-time types instead of passing dependency property
 * objects around. Every property has the same shape: the getter calls GetValue<T> with a ViewBase
 * dependency property and typeof(ViewBase), and the setter passes that same dependency property
 * and the new value to SetValue. This class holds no fields of its own; all storage sits behind
 * those two calls on the base class. The attribute on each property pairs it with ViewBase and
 * with a name string that matches the property's own name.
 */
namespace DevExpress.Xpf.Scheduling.TypedStyles {
    using System.Windows;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.Scheduling;
    using System.Windows.Media.Animation;
    using System.Windows.Media;
    using System.Windows.Controls;
    using DevExpress.XtraScheduler;
    using DevExpress.Xpf.Scheduling.VisualData;
    // The scheduler's view, not the WPF list-view base that System.Windows.Controls also brings in.
    using ViewBase = DevExpress.Xpf.Scheduling.ViewBase;
    
    
    /// <summary>
    /// Adds no behaviour beyond the inherited GetValue and SetValue plumbing. To add a property,
    /// copy the pattern exactly: use the same ViewBase dependency property in the getter and the
    /// setter, make T equal to the property's CLR type, and give the attribute the property's name.
    /// </summary>
    public class ViewBaseTriggerExtension : SchedulerFrameworkComponentTriggerExtension {
        /// <summary>
        /// The name is a string literal, not nameof, so renaming the property does not update it.
        /// The two must then be kept in step by hand.
        /// </summary>
        [DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRendering")]
        public bool AppointmentsDeferredRendering {
            get {
                // Only the getter passes the owner type. If the getter and setter ever referenced
                // different dependency properties, reading the value back would not return what
                // was just written.
                return this.GetValue<bool>(ViewBase.AppointmentsDeferredRenderingProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.AppointmentsDeferredRenderingProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRenderingRange")]
        public int AppointmentsDeferredRenderingRange {
            get {
                // No range check happens here. Zero, negative and very large ints go straight to
                // SetValue, so any limit has to come from the dependency property itself.
                return this.GetValue<int>(ViewBase.AppointmentsDeferredRenderingRangeProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.AppointmentsDeferredRenderingRangeProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "AppointmentsOpacityAnimation")]
        public System.Windows.Media.Animation.DoubleAnimation AppointmentsOpacityAnimation {
            get {
                return this.GetValue<System.Windows.Media.Animation.DoubleAnimation>(ViewBase.AppointmentsOpacityAnimationProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.AppointmentsOpacityAnimationProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "Caption")]
        public string Caption {
            get {
                // Reads a plain string. A null or empty caption is written through unchanged by
                // the setter.
                return this.GetValue<string>(ViewBase.CaptionProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.CaptionProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplate")]
        public System.Windows.DataTemplate DateHeaderContentTemplate {
            get {
                // The template and the selector below are separate dependency properties. Setting
                // one through this class leaves the other as it was.
                return this.GetValue<System.Windows.DataTemplate>(ViewBase.DateHeaderContentTemplateProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.DateHeaderContentTemplateProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector DateHeaderContentTemplateSelector {
            get {
                // Assigning a selector here does not clear DateHeaderContentTemplate, since each
                // setter touches only its own property.
                return this.GetValue<System.Windows.Controls.DataTemplateSelector>(ViewBase.DateHeaderContentTemplateSelectorProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.DateHeaderContentTemplateSelectorProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "DateHeaderStyle")]
        public System.Windows.Style DateHeaderStyle {
            get {
                // Takes a whole Style object. Nothing here checks that the style's target type
                // fits the date header.
                return this.GetValue<System.Windows.Style>(ViewBase.DateHeaderStyleProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.DateHeaderStyleProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "Description")]
        public string Description {
            get {
                return this.GetValue<string>(ViewBase.DescriptionProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.DescriptionProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "FirstVisibleResourceIndex")]
        public double FirstVisibleResourceIndex {
            get {
                // The index is typed as double, not int, so a fractional value such as 1.5 is
                // stored as given. No rounding or clamping happens in this class.
                return this.GetValue<double>(ViewBase.FirstVisibleResourceIndexProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.FirstVisibleResourceIndexProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "Glyph")]
        public System.Windows.Media.ImageSource Glyph {
            get {
                return this.GetValue<System.Windows.Media.ImageSource>(ViewBase.GlyphProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.GlyphProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "GroupSeparatorSize")]
        public double GroupSeparatorSize {
            get {
                // Any double goes through, including negative values and NaN. Nothing here
                // validates it before SetValue.
                return this.GetValue<double>(ViewBase.GroupSeparatorSizeProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.GroupSeparatorSizeProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "IsActive")]
        public bool IsActive {
            get {
                // Setting this only writes the dependency property. Any effect on other views
                // comes from code that reacts to ViewBase.IsActiveProperty, not from this class.
                return this.GetValue<bool>(ViewBase.IsActiveProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.IsActiveProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "IsAppointmentsOpacityAnimationEnabled")]
        public bool IsAppointmentsOpacityAnimationEnabled {
            get {
                // Works separately from AppointmentsOpacityAnimation. Each one can be set here
                // without the other.
                return this.GetValue<bool>(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "LargeGlyph")]
        public System.Windows.Media.ImageSource LargeGlyph {
            get {
                // Separate from Glyph. Setting one image does not fill in or replace the other.
                return this.GetValue<System.Windows.Media.ImageSource>(ViewBase.LargeGlyphProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.LargeGlyphProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "MoreButtonsVisibility")]
        public MoreButtonVisibility MoreButtonsVisibility {
            get {
                // MoreButtonVisibility is resolved through the using directives at the top of the
                // file. The fully qualified NavigationButtonVisibility below is equivalent,
                // because DevExpress.XtraScheduler is imported as well.
                return this.GetValue<MoreButtonVisibility>(ViewBase.MoreButtonsVisibilityProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.MoreButtonsVisibilityProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "NavigationButtonsVisibility")]
        public DevExpress.XtraScheduler.NavigationButtonVisibility NavigationButtonsVisibility {
            get {
                // The generic argument must be this enum type so that the getter returns it
                // without a conversion at the call site.
                return this.GetValue<DevExpress.XtraScheduler.NavigationButtonVisibility>(ViewBase.NavigationButtonsVisibilityProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.NavigationButtonsVisibilityProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplate")]
        public System.Windows.DataTemplate ResourceHeaderContentTemplate {
            get {
                // Like the date header pair above, this template and the selector that follows are
                // independent values. Setting one does not affect the other.
                return this.GetValue<System.Windows.DataTemplate>(ViewBase.ResourceHeaderContentTemplateProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ResourceHeaderContentTemplateProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ResourceHeaderContentTemplateSelector {
            get {
                return this.GetValue<System.Windows.Controls.DataTemplateSelector>(ViewBase.ResourceHeaderContentTemplateSelectorProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ResourceHeaderContentTemplateSelectorProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderStyle")]
        public System.Windows.Style ResourceHeaderStyle {
            get {
                // Mirrors DateHeaderStyle but writes a different dependency property. Swapping the
                // two property references would silently style the wrong header.
                return this.GetValue<System.Windows.Style>(ViewBase.ResourceHeaderStyleProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ResourceHeaderStyleProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ResourcesPerPage")]
        public double ResourcesPerPage {
            get {
                // Typed as double, so a fractional count such as 2.5 passes through as given. Zero
                // and negative values are not rejected here.
                return this.GetValue<double>(ViewBase.ResourcesPerPageProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ResourcesPerPageProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ShowDayHeaders")]
        public bool ShowDayHeaders {
            get {
                // These three bool properties each map to their own dependency property. Copying
                // one of them as a template for a new property means changing both the getter
                // reference and the setter reference.
                return this.GetValue<bool>(ViewBase.ShowDayHeadersProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ShowDayHeadersProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ShowResourceHeaders")]
        public bool ShowResourceHeaders {
            get {
                return this.GetValue<bool>(ViewBase.ShowResourceHeadersProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ShowResourceHeadersProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "ShowResourceNavigator")]
        public bool ShowResourceNavigator {
            get {
                return this.GetValue<bool>(ViewBase.ShowResourceNavigatorProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.ShowResourceNavigatorProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "Scheduler")]
        public DevExpress.Xpf.Scheduling.SchedulerControl Scheduler {
            get {
                // The owning SchedulerControl is exposed as a settable value like any other. The
                // setter writes whatever reference it is given, null included.
                return this.GetValue<DevExpress.Xpf.Scheduling.SchedulerControl>(ViewBase.SchedulerProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.SchedulerProperty, value);
            }
        }
        
        [DXTypedStyleDescription(typeof(ViewBase), "VisualData")]
        public DevExpress.Xpf.Scheduling.VisualData.IViewVisualData VisualData {
            get {
                // Typed as the IViewVisualData interface, so any implementation can be assigned.
                // The getter returns it as that interface type.
                return this.GetValue<DevExpress.Xpf.Scheduling.VisualData.IViewVisualData>(ViewBase.VisualDataProperty, typeof(ViewBase));
            }
            set {
                this.SetValue(ViewBase.VisualDataProperty, value);
            }
        }
        
        /// <summary>
        /// Declaring the public parameterless constructor explicitly keeps the type creatable
        /// without arguments. It runs only the base constructor and sets nothing itself.
        /// </summary>
        public ViewBaseTriggerExtension() {
        }
    }
}
