/*
 * Exposes the 2D XY series dependency properties (axes, pane, crosshair, indicators and range
 * control options) as typed CLR properties on a style and on a trigger extension. This is the root
 * of the chain that MarkerSeries2DStyle and the area styles extend. Each style accessor names an
 * XYSeries2D dependency property: reads call GetValue with the value type and typeof(XYSeries2D),
 * and writes call SetValue. Every style property has a _Source twin on the same dependency
 * property that takes a MarkupExtension through SetSource and GetSource_. The trigger extension
 * repeats the plain accessors without twins and adds Indicators.
 */
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.Runtime;
	using System.Windows;
	using System.Windows.Baml2006;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Markup;
	using System.Windows.Media.Animation;
	using System.Xaml;
	using System.Xaml.Schema;
	using DevExpress.Xpf;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	/// <summary>
	/// Derived styles override GetTargetType to narrow the series type while inheriting every
	/// accessor declared here, so a property added here appears on the marker style and on every
	/// area style built on it.
	/// </summary>
	public class XYSeries2DStyle : XYSeriesStyle {
		/// <summary>
		/// Base target for the 2D chain; MarkerSeries2DStyle overrides it with MarkerSeries2D.
		/// </summary>
		protected override Type GetTargetType() { return typeof(XYSeries2D); }
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisX")]
		[Category("Layout")]
		public Object AxisX {
			// Typed as Object, so this accessor accepts any value and forwards it to SetValue
			// without checking whether it is an axis.
			get { return GetValue<System.Object>(XYSeries2D.AxisXProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.AxisXProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisX")]
		public MarkupExtension AxisX_Source {
			// Holds the MarkupExtension form for AxisXProperty, so XAML can assign a binding or
			// resource reference to the axis rather than a literal object; every _Source property
			// below follows the same pattern for its own dependency property.
			get { return GetSource_(XYSeries2D.AxisXProperty); }
			set { SetSource(XYSeries2D.AxisXProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisY")]
		[Category("Layout")]
		public Object AxisY {
			// Uses the same unchecked Object typing as AxisX, applied to the Y axis property.
			get { return GetValue<System.Object>(XYSeries2D.AxisYProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.AxisYProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisY")]
		public MarkupExtension AxisY_Source {
			get { return GetSource_(XYSeries2D.AxisYProperty); }
			set { SetSource(XYSeries2D.AxisYProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairContentShowMode")]
		[Category("Appearance")]
		public CrosshairContentShowMode CrosshairContentShowMode {
			// Grouped under Appearance by its Category attribute, as CrosshairLabelTemplate is;
			// the other crosshair options are under Behavior.
			get { return GetValue<DevExpress.Xpf.Charts.CrosshairContentShowMode>(XYSeries2D.CrosshairContentShowModeProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairContentShowModeProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairContentShowMode")]
		public MarkupExtension CrosshairContentShowMode_Source {
			get { return GetSource_(XYSeries2D.CrosshairContentShowModeProperty); }
			set { SetSource(XYSeries2D.CrosshairContentShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEmptyValueLegendText")]
		[Category("Behavior")]
		public String CrosshairEmptyValueLegendText {
			// Any string, including null or empty, goes straight to SetValue; no formatting or
			// validation happens in this class.
			get { return GetValue<System.String>(XYSeries2D.CrosshairEmptyValueLegendTextProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairEmptyValueLegendTextProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEmptyValueLegendText")]
		public MarkupExtension CrosshairEmptyValueLegendText_Source {
			get { return GetSource_(XYSeries2D.CrosshairEmptyValueLegendTextProperty); }
			set { SetSource(XYSeries2D.CrosshairEmptyValueLegendTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEnabled")]
		[Category("Behavior")]
		public System.Nullable<Boolean> CrosshairEnabled {
			// Typed as bool?, so a style can hold null as a third state besides true and false,
			// and the read can return null instead of having to yield a bool.
			get { return GetValue<System.Nullable<Boolean>>(XYSeries2D.CrosshairEnabledProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairEnabledProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEnabled")]
		public MarkupExtension CrosshairEnabled_Source {
			get { return GetSource_(XYSeries2D.CrosshairEnabledProperty); }
			set { SetSource(XYSeries2D.CrosshairEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelPattern")]
		[Category("Behavior")]
		public String CrosshairLabelPattern {
			// The pattern string is stored as given; its placeholders are not parsed or checked in
			// this accessor.
			get { return GetValue<System.String>(XYSeries2D.CrosshairLabelPatternProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelPatternProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelPattern")]
		public MarkupExtension CrosshairLabelPattern_Source {
			// Lets the pattern string come from a binding or resource, for example a shared string
			// resource, instead of being written into the style.
			get { return GetSource_(XYSeries2D.CrosshairLabelPatternProperty); }
			set { SetSource(XYSeries2D.CrosshairLabelPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelTemplate")]
		[Category("Appearance")]
		public DataTemplate CrosshairLabelTemplate {
			// Takes a WPF DataTemplate for crosshair labels; CrosshairLabelTemplate_Source accepts
			// a resource reference to one instead.
			get { return GetValue<System.Windows.DataTemplate>(XYSeries2D.CrosshairLabelTemplateProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelTemplateProperty, value); }
		}
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelTemplate")]
		public MarkupExtension CrosshairLabelTemplate_Source {
			get { return GetSource_(XYSeries2D.CrosshairLabelTemplateProperty); }
			set { SetSource(XYSeries2D.CrosshairLabelTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelVisibility")]
		[Category("Behavior")]
		public System.Nullable<Boolean> CrosshairLabelVisibility {
			// Nullable like CrosshairEnabled, so null, true and false are three distinct values a
			// style can set.
			get { return GetValue<System.Nullable<Boolean>>(XYSeries2D.CrosshairLabelVisibilityProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelVisibilityProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelVisibility")]
		public MarkupExtension CrosshairLabelVisibility_Source {
			get { return GetSource_(XYSeries2D.CrosshairLabelVisibilityProperty); }
			set { SetSource(XYSeries2D.CrosshairLabelVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemsSource")]
		[Category("Elements")]
		public IEnumerable IndicatorItemsSource {
			// Any IEnumerable is accepted as is; this accessor does not enumerate it.
			get { return GetValue<System.Collections.IEnumerable>(XYSeries2D.IndicatorItemsSourceProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemsSource")]
		public MarkupExtension IndicatorItemsSource_Source {
			// A Binding assigned here can supply the indicator sequence from a data context
			// instead of a collection written into the style.
			get { return GetSource_(XYSeries2D.IndicatorItemsSourceProperty); }
			set { SetSource(XYSeries2D.IndicatorItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplate")]
		[Category("Elements")]
		public DataTemplate IndicatorItemTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYSeries2D.IndicatorItemTemplateProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplate")]
		public MarkupExtension IndicatorItemTemplate_Source {
			get { return GetSource_(XYSeries2D.IndicatorItemTemplateProperty); }
			set { SetSource(XYSeries2D.IndicatorItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplateSelector")]
		[Category("Elements")]
		public DataTemplateSelector IndicatorItemTemplateSelector {
			// IndicatorItemTemplate and IndicatorItemTemplateSelector are separate dependency
			// properties; this class sets each one independently and does nothing to reconcile a
			// template with a selector.
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(XYSeries2D.IndicatorItemTemplateSelectorProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemTemplateSelectorProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplateSelector")]
		public MarkupExtension IndicatorItemTemplateSelector_Source {
			get { return GetSource_(XYSeries2D.IndicatorItemTemplateSelectorProperty); }
			set { SetSource(XYSeries2D.IndicatorItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "Pane")]
		[Category("Layout")]
		public Object Pane {
			// Object-typed like the axes, so a pane reference or any other value passes through
			// this accessor without a type check.
			get { return GetValue<System.Object>(XYSeries2D.PaneProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.PaneProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "Pane")]
		public MarkupExtension Pane_Source {
			get { return GetSource_(XYSeries2D.PaneProperty); }
			set { SetSource(XYSeries2D.PaneProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "RangeControlOptions")]
		[Category("Behavior")]
		public DevExpress.Xpf.Charts.RangeControlClient.RangeControlOptions RangeControlOptions {
			// The type lives in the RangeControlClient namespace, hence the fully qualified name
			// in both the property and the GetValue type argument.
			get { return GetValue<DevExpress.Xpf.Charts.RangeControlClient.RangeControlOptions>(XYSeries2D.RangeControlOptionsProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.RangeControlOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "RangeControlOptions")]
		public MarkupExtension RangeControlOptions_Source {
			get { return GetSource_(XYSeries2D.RangeControlOptionsProperty); }
			set { SetSource(XYSeries2D.RangeControlOptionsProperty, value); }
		}
	}
	/// <summary>
	/// Has no GetTargetType override and no _Source twins; each member is a plain typed accessor
	/// over an XYSeries2D dependency property, inherited by MarkerSeries2DTriggerExtension and the
	/// area trigger extensions.
	/// </summary>
	public class XYSeries2DTriggerExtension : XYSeriesTriggerExtension {
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisX")]
		public Object AxisX {
			// Uses the same property as the style's AxisX; reads here pass typeof(XYSeries2D)
			// explicitly too, although this class declares no target type.
			get { return GetValue<System.Object>(XYSeries2D.AxisXProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.AxisXProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "AxisY")]
		public Object AxisY {
			get { return GetValue<System.Object>(XYSeries2D.AxisYProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.AxisYProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairContentShowMode")]
		[Category("Appearance")]
		public CrosshairContentShowMode CrosshairContentShowMode {
			// Maps the same enum property as on the style; the trigger extension offers only this
			// literal form.
			get { return GetValue<DevExpress.Xpf.Charts.CrosshairContentShowMode>(XYSeries2D.CrosshairContentShowModeProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairContentShowModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEmptyValueLegendText")]
		[Category("Behavior")]
		public String CrosshairEmptyValueLegendText {
			get { return GetValue<System.String>(XYSeries2D.CrosshairEmptyValueLegendTextProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairEmptyValueLegendTextProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairEnabled")]
		public System.Nullable<Boolean> CrosshairEnabled {
			// Keeps the nullable typing of the style's accessor, so null is a valid value here as
			// well.
			get { return GetValue<System.Nullable<Boolean>>(XYSeries2D.CrosshairEnabledProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelPattern")]
		[Category("Behavior")]
		public String CrosshairLabelPattern {
			get { return GetValue<System.String>(XYSeries2D.CrosshairLabelPatternProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelTemplate")]
		[Category("Appearance")]
		public DataTemplate CrosshairLabelTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYSeries2D.CrosshairLabelTemplateProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "CrosshairLabelVisibility")]
		[Category("Behavior")]
		public System.Nullable<Boolean> CrosshairLabelVisibility {
			get { return GetValue<System.Nullable<Boolean>>(XYSeries2D.CrosshairLabelVisibilityProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.CrosshairLabelVisibilityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemsSource")]
		[Category("Elements")]
		public IEnumerable IndicatorItemsSource {
			// Accepts any IEnumerable, as the style does, and passes it to SetValue without
			// enumerating it.
			get { return GetValue<System.Collections.IEnumerable>(XYSeries2D.IndicatorItemsSourceProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplate")]
		[Category("Elements")]
		public DataTemplate IndicatorItemTemplate {
			// This template accessor and the selector accessor after it mirror the style's, each
			// over its own dependency property.
			get { return GetValue<System.Windows.DataTemplate>(XYSeries2D.IndicatorItemTemplateProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "IndicatorItemTemplateSelector")]
		[Category("Elements")]
		public DataTemplateSelector IndicatorItemTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(XYSeries2D.IndicatorItemTemplateSelectorProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "Pane")]
		[Category("Layout")]
		public Object Pane {
			get { return GetValue<System.Object>(XYSeries2D.PaneProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.PaneProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "RangeControlOptions")]
		[Category("Behavior")]
		public DevExpress.Xpf.Charts.RangeControlClient.RangeControlOptions RangeControlOptions {
			// Last accessor shared with the style; Indicators below has no style counterpart.
			get { return GetValue<DevExpress.Xpf.Charts.RangeControlClient.RangeControlOptions>(XYSeries2D.RangeControlOptionsProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.RangeControlOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYSeries2D), "Indicators")]
		[Category("Elements")]
		public DevExpress.Xpf.Charts.IndicatorCollection Indicators {
			// Exists only on the trigger extension: XYSeries2DStyle declares no Indicators
			// accessor and exposes IndicatorItemsSource and the item templates instead. Reads
			// request IndicatorCollection by its full namespace.
			get { return GetValue<DevExpress.Xpf.Charts.IndicatorCollection>(XYSeries2D.IndicatorsProperty, typeof(XYSeries2D)); }
			set { SetValue(XYSeries2D.IndicatorsProperty, value); }
		}
	}
}
