/*
 * Exposes ViewBase dependency properties as typed CLR properties for a style that targets
 * ViewBase. They cover appointment rendering and animation, captions and glyphs, date and resource
 * header templates and styles, and resource paging and visibility. Each typed getter hands the key
 * and typeof(ViewBase) to the inherited GetValue<T>, and each setter hands the key and value to
 * SetValue. Every typed property has a MarkupExtension-typed _Source twin that reads through
 * GetSource_ and writes through SetSource on the same key, so a setting can be a literal or come
 * from a markup extension. Related settings, such as an animation and its enable flag, use
 * separate keys and are set independently.
 */
using System.Windows.Markup;
using System.Windows.Media.Animation;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Media;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
	#region ViewBaseStyle
	/// <summary>
	/// Declares no fields; all values live behind the inherited GetValue/SetValue and
	/// GetSource_/SetSource calls.
	/// </summary>
	public class ViewBaseStyle : SchedulerFrameworkComponentStyle {
		protected override System.Type GetTargetType() {
			// Matches the typeof(ViewBase) passed in each getter and attribute of this class; keep
			// them equal when adding members.
			return typeof(ViewBase);
		}
		/// <summary>
		/// This bool and AppointmentsDeferredRenderingRange below are separate keys; setting one
		/// does not change the other.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRendering")
		]
		public bool AppointmentsDeferredRendering {
			get { return GetValue<bool>(ViewBase.AppointmentsDeferredRenderingProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.AppointmentsDeferredRenderingProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRendering")
		]
		public MarkupExtension AppointmentsDeferredRendering_Source {
			// GetSource_ and SetSource take only the key. The owner type that the typed getter
			// passes is not given here.
			get { return GetSource_(ViewBase.AppointmentsDeferredRenderingProperty); }
			set { SetSource(ViewBase.AppointmentsDeferredRenderingProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRenderingRange")
		]
		public int AppointmentsDeferredRenderingRange {
			// Read back as int. The wrapper forwards any int, including 0 or a negative number, to
			// SetValue without checking.
			get { return GetValue<int>(ViewBase.AppointmentsDeferredRenderingRangeProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.AppointmentsDeferredRenderingRangeProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsDeferredRenderingRange")
		]
		public MarkupExtension AppointmentsDeferredRenderingRange_Source {
			get { return GetSource_(ViewBase.AppointmentsDeferredRenderingRangeProperty); }
			set { SetSource(ViewBase.AppointmentsDeferredRenderingRangeProperty, value); }
		}
		/// <summary>
		/// A DoubleAnimation object under its own key. Supplying it does not set
		/// IsAppointmentsOpacityAnimationEnabled, which is a separate bool further down.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsOpacityAnimation")
		]
		public System.Windows.Media.Animation.DoubleAnimation AppointmentsOpacityAnimation {
			get { return GetValue<System.Windows.Media.Animation.DoubleAnimation>(ViewBase.AppointmentsOpacityAnimationProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.AppointmentsOpacityAnimationProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "AppointmentsOpacityAnimation")
		]
		public MarkupExtension AppointmentsOpacityAnimation_Source {
			// Lets a markup extension such as a resource lookup provide the animation object
			// instead of an inline DoubleAnimation.
			get { return GetSource_(ViewBase.AppointmentsOpacityAnimationProperty); }
			set { SetSource(ViewBase.AppointmentsOpacityAnimationProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "Caption")
		]
		public string Caption {
			// Caption and Description are both strings under different keys; null text passes
			// through unchanged.
			get { return GetValue<string>(ViewBase.CaptionProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.CaptionProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "Caption")
		]
		public MarkupExtension Caption_Source {
			get { return GetSource_(ViewBase.CaptionProperty); }
			set { SetSource(ViewBase.CaptionProperty, value); }
		}
		/// <summary>
		/// DateHeaderContentTemplate, its selector and DateHeaderStyle are three separate
		/// view-level keys. This class does not arbitrate when more than one is set.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplate")
		]
		public DataTemplate DateHeaderContentTemplate {
			get { return GetValue<DataTemplate>(ViewBase.DateHeaderContentTemplateProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.DateHeaderContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplate")
		]
		public MarkupExtension DateHeaderContentTemplate_Source {
			get { return GetSource_(ViewBase.DateHeaderContentTemplateProperty); }
			set { SetSource(ViewBase.DateHeaderContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector DateHeaderContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ViewBase.DateHeaderContentTemplateSelectorProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.DateHeaderContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderContentTemplateSelector")
		]
		public MarkupExtension DateHeaderContentTemplateSelector_Source {
			get { return GetSource_(ViewBase.DateHeaderContentTemplateSelectorProperty); }
			set { SetSource(ViewBase.DateHeaderContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderStyle")
		]
		public Style DateHeaderStyle {
			get { return GetValue<Style>(ViewBase.DateHeaderStyleProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.DateHeaderStyleProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "DateHeaderStyle")
		]
		public MarkupExtension DateHeaderStyle_Source {
			get { return GetSource_(ViewBase.DateHeaderStyleProperty); }
			set { SetSource(ViewBase.DateHeaderStyleProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "Description")
		]
		public string Description {
			get { return GetValue<string>(ViewBase.DescriptionProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.DescriptionProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "Description")
		]
		public MarkupExtension Description_Source {
			get { return GetSource_(ViewBase.DescriptionProperty); }
			set { SetSource(ViewBase.DescriptionProperty, value); }
		}
		/// <summary>
		/// Typed as double although it names an index, so a value such as 2.5 reaches SetValue as
		/// is; the wrapper applies no rounding or bounds.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "FirstVisibleResourceIndex")
		]
		public double FirstVisibleResourceIndex {
			get { return GetValue<double>(ViewBase.FirstVisibleResourceIndexProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.FirstVisibleResourceIndexProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "FirstVisibleResourceIndex")
		]
		public MarkupExtension FirstVisibleResourceIndex_Source {
			get { return GetSource_(ViewBase.FirstVisibleResourceIndexProperty); }
			set { SetSource(ViewBase.FirstVisibleResourceIndexProperty, value); }
		}
		/// <summary>
		/// Glyph and LargeGlyph are two independent ImageSource settings; setting one does not fill
		/// in the other.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "Glyph")
		]
		public System.Windows.Media.ImageSource Glyph {
			get { return GetValue<System.Windows.Media.ImageSource>(ViewBase.GlyphProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.GlyphProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "Glyph")
		]
		public MarkupExtension Glyph_Source {
			get { return GetSource_(ViewBase.GlyphProperty); }
			set { SetSource(ViewBase.GlyphProperty, value); }
		}
		/// <summary>
		/// A double size with no check here, so a negative or NaN value is forwarded unchanged.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "GroupSeparatorSize")
		]
		public double GroupSeparatorSize {
			get { return GetValue<double>(ViewBase.GroupSeparatorSizeProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.GroupSeparatorSizeProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "GroupSeparatorSize")
		]
		public MarkupExtension GroupSeparatorSize_Source {
			get { return GetSource_(ViewBase.GroupSeparatorSizeProperty); }
			set { SetSource(ViewBase.GroupSeparatorSizeProperty, value); }
		}
		/// <summary>
		/// A style can set the view's IsActive value like any other setting; the setter does
		/// nothing beyond the SetValue call.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "IsActive")
		]
		public bool IsActive {
			get { return GetValue<bool>(ViewBase.IsActiveProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.IsActiveProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "IsActive")
		]
		public MarkupExtension IsActive_Source {
			get { return GetSource_(ViewBase.IsActiveProperty); }
			set { SetSource(ViewBase.IsActiveProperty, value); }
		}
		/// <summary>
		/// The enable flag that pairs with AppointmentsOpacityAnimation above; each is written
		/// through its own key.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "IsAppointmentsOpacityAnimationEnabled")
		]
		public bool IsAppointmentsOpacityAnimationEnabled {
			get { return GetValue<bool>(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "IsAppointmentsOpacityAnimationEnabled")
		]
		public MarkupExtension IsAppointmentsOpacityAnimationEnabled_Source {
			get { return GetSource_(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty); }
			set { SetSource(ViewBase.IsAppointmentsOpacityAnimationEnabledProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "LargeGlyph")
		]
		public System.Windows.Media.ImageSource LargeGlyph {
			get { return GetValue<System.Windows.Media.ImageSource>(ViewBase.LargeGlyphProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.LargeGlyphProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "LargeGlyph")
		]
		public MarkupExtension LargeGlyph_Source {
			get { return GetSource_(ViewBase.LargeGlyphProperty); }
			set { SetSource(ViewBase.LargeGlyphProperty, value); }
		}
		/// <summary>
		/// This property's type is named unqualified, while NavigationButtonsVisibility below uses
		/// DevExpress.XtraScheduler.NavigationButtonVisibility. They are different types, so keep
		/// each name as written.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "MoreButtonsVisibility")
		]
		public MoreButtonVisibility MoreButtonsVisibility {
			get { return GetValue<MoreButtonVisibility>(ViewBase.MoreButtonsVisibilityProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.MoreButtonsVisibilityProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "MoreButtonsVisibility")
		]
		public MarkupExtension MoreButtonsVisibility_Source {
			get { return GetSource_(ViewBase.MoreButtonsVisibilityProperty); }
			set { SetSource(ViewBase.MoreButtonsVisibilityProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "NavigationButtonsVisibility")
		]
		public DevExpress.XtraScheduler.NavigationButtonVisibility NavigationButtonsVisibility {
			get { return GetValue<DevExpress.XtraScheduler.NavigationButtonVisibility>(ViewBase.NavigationButtonsVisibilityProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.NavigationButtonsVisibilityProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "NavigationButtonsVisibility")
		]
		public MarkupExtension NavigationButtonsVisibility_Source {
			get { return GetSource_(ViewBase.NavigationButtonsVisibilityProperty); }
			set { SetSource(ViewBase.NavigationButtonsVisibilityProperty, value); }
		}
		/// <summary>
		/// The template, selector and style for resource headers mirror the date-header trio above,
		/// each on its own ViewBase key.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplate")
		]
		public DataTemplate ResourceHeaderContentTemplate {
			get { return GetValue<DataTemplate>(ViewBase.ResourceHeaderContentTemplateProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ResourceHeaderContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplate")
		]
		public MarkupExtension ResourceHeaderContentTemplate_Source {
			get { return GetSource_(ViewBase.ResourceHeaderContentTemplateProperty); }
			set { SetSource(ViewBase.ResourceHeaderContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector ResourceHeaderContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ViewBase.ResourceHeaderContentTemplateSelectorProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ResourceHeaderContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderContentTemplateSelector")
		]
		public MarkupExtension ResourceHeaderContentTemplateSelector_Source {
			get { return GetSource_(ViewBase.ResourceHeaderContentTemplateSelectorProperty); }
			set { SetSource(ViewBase.ResourceHeaderContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderStyle")
		]
		public Style ResourceHeaderStyle {
			get { return GetValue<Style>(ViewBase.ResourceHeaderStyleProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ResourceHeaderStyleProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourceHeaderStyle")
		]
		public MarkupExtension ResourceHeaderStyle_Source {
			get { return GetSource_(ViewBase.ResourceHeaderStyleProperty); }
			set { SetSource(ViewBase.ResourceHeaderStyleProperty, value); }
		}
		/// <summary>
		/// A double count with no rounding here. It is set independently of
		/// FirstVisibleResourceIndex, so for example 3 per page and index 1.5 are stored exactly as
		/// given.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourcesPerPage")
		]
		public double ResourcesPerPage {
			get { return GetValue<double>(ViewBase.ResourcesPerPageProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ResourcesPerPageProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ResourcesPerPage")
		]
		public MarkupExtension ResourcesPerPage_Source {
			get { return GetSource_(ViewBase.ResourcesPerPageProperty); }
			set { SetSource(ViewBase.ResourcesPerPageProperty, value); }
		}
		/// <summary>
		/// ShowDayHeaders, ShowResourceHeaders and ShowResourceNavigator are independent bool
		/// settings; each setter writes only its own key.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowDayHeaders")
		]
		public bool ShowDayHeaders {
			get { return GetValue<bool>(ViewBase.ShowDayHeadersProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ShowDayHeadersProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowDayHeaders")
		]
		public MarkupExtension ShowDayHeaders_Source {
			get { return GetSource_(ViewBase.ShowDayHeadersProperty); }
			set { SetSource(ViewBase.ShowDayHeadersProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowResourceHeaders")
		]
		public bool ShowResourceHeaders {
			get { return GetValue<bool>(ViewBase.ShowResourceHeadersProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ShowResourceHeadersProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowResourceHeaders")
		]
		public MarkupExtension ShowResourceHeaders_Source {
			get { return GetSource_(ViewBase.ShowResourceHeadersProperty); }
			// Writes the same key as the typed ShowResourceHeaders setter. The typed value and the
			// markup-extension source both go to the base under one property.
			set { SetSource(ViewBase.ShowResourceHeadersProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowResourceNavigator")
		]
		public bool ShowResourceNavigator {
			get { return GetValue<bool>(ViewBase.ShowResourceNavigatorProperty, typeof(ViewBase)); }
			set { SetValue(ViewBase.ShowResourceNavigatorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ViewBase), "ShowResourceNavigator")
		]
		public MarkupExtension ShowResourceNavigator_Source {
			get { return GetSource_(ViewBase.ShowResourceNavigatorProperty); }
			// As with every twin in this class, this goes through SetSource on the same
			// ShowResourceNavigatorProperty key as its typed partner.
			set { SetSource(ViewBase.ShowResourceNavigatorProperty, value); }
		}
	}
	#endregion
}
