/*
 * Maps eleven Strip dependency properties to typed members for XAML styling, through a style class
 * whose target type is Strip and a trigger extension built on the chart element trigger base. Each
 * member is a pass-through: the getter calls GetValue with the Strip property key and
 * typeof(Strip), and the setter calls SetValue with that key. In the style class, each property
 * also has a _Source twin that takes a MarkupExtension for the same key, so a value can come from
 * a binding or resource; the trigger class has no twins. Category attributes group the members
 * into Presentation, Brushes and Behavior in designer property grids.
 */
using System;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.ComponentModel;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// GetTargetType returns Strip, and every key used below belongs to Strip, so the two must stay
	/// consistent.
	/// </summary>
	public class StripStyle : ChartElementStyle {
		protected override Type GetTargetType() {
			return typeof(Strip);
		}
		[DXTypedStyleDescription(typeof(Strip), "AxisLabelText")]
		[Category("Presentation")]
		public string AxisLabelText {
			// AxisLabelText is stored under its own key, separate from LegendText, so a style can
			// give a strip different text on the axis and in the legend.
			get { return GetValue<string>(Strip.AxisLabelTextProperty, typeof(Strip)); }
			set { SetValue(Strip.AxisLabelTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "AxisLabelText")]
		[Category("Presentation")]
		public MarkupExtension AxisLabelText_Source {
			get { return GetSource_(Strip.AxisLabelTextProperty); }
			set { SetSource(Strip.AxisLabelTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "BorderColor")]
		[Category("Presentation")]
		public Color BorderColor {
			// BorderColor takes a Color value rather than a Brush, so it is set from a color
			// literal. Brush below takes a Brush object, and the two are kept under separate keys.
			get { return GetValue<Color>(Strip.BorderColorProperty, typeof(Strip)); }
			set { SetValue(Strip.BorderColorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "BorderColor")]
		[Category("Presentation")]
		public MarkupExtension BorderColor_Source {
			get { return GetSource_(Strip.BorderColorProperty); }
			set { SetSource(Strip.BorderColorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Brush")]
		[Category("Brushes")]
		public Brush Brush {
			get { return GetValue<Brush>(Strip.BrushProperty, typeof(Strip)); }
			set { SetValue(Strip.BrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Brush")]
		[Category("Brushes")]
		public MarkupExtension Brush_Source {
			get { return GetSource_(Strip.BrushProperty); }
			set { SetSource(Strip.BrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckableInLegend")]
		[Category("Behavior")]
		public bool CheckableInLegend {
			get { return GetValue<bool>(Strip.CheckableInLegendProperty, typeof(Strip)); }
			set { SetValue(Strip.CheckableInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckableInLegend")]
		[Category("Behavior")]
		public MarkupExtension CheckableInLegend_Source {
			get { return GetSource_(Strip.CheckableInLegendProperty); }
			set { SetSource(Strip.CheckableInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckedInLegend")]
		[Category("Behavior")]
		public bool CheckedInLegend {
			// CheckableInLegend and CheckedInLegend are separate keys. A style that sets only
			// CheckedInLegend leaves CheckableInLegend at whatever value the strip otherwise has.
			get { return GetValue<bool>(Strip.CheckedInLegendProperty, typeof(Strip)); }
			set { SetValue(Strip.CheckedInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckedInLegend")]
		[Category("Behavior")]
		public MarkupExtension CheckedInLegend_Source {
			get { return GetSource_(Strip.CheckedInLegendProperty); }
			set { SetSource(Strip.CheckedInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Legend")]
		[Category("Presentation")]
		public object Legend {
			// Legend is typed object, so this wrapper passes any value to SetValue without
			// checking it.
			get { return GetValue<object>(Strip.LegendProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Legend")]
		[Category("Presentation")]
		public MarkupExtension Legend_Source {
			get { return GetSource_(Strip.LegendProperty); }
			set { SetSource(Strip.LegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public DataTemplate LegendMarkerTemplate {
			// LegendMarkerTemplate takes a DataTemplate. Its _Source twin lets the template come
			// from a markup extension, such as a resource reference, instead of an inline
			// instance.
			get { return GetValue<DataTemplate>(Strip.LegendMarkerTemplateProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendMarkerTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public MarkupExtension LegendMarkerTemplate_Source {
			get { return GetSource_(Strip.LegendMarkerTemplateProperty); }
			set { SetSource(Strip.LegendMarkerTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendText")]
		[Category("Presentation")]
		public string LegendText {
			get { return GetValue<string>(Strip.LegendTextProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendText")]
		[Category("Presentation")]
		public MarkupExtension LegendText_Source {
			get { return GetSource_(Strip.LegendTextProperty); }
			set { SetSource(Strip.LegendTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MaxLimit")]
		[Category("Behavior")]
		public object MaxLimit {
			// MaxLimit and MinLimit are typed object, so no numeric or ordering check happens
			// here. For example, a style that sets MinLimit to 10 and MaxLimit to 5 passes both
			// values to SetValue unchanged.
			get { return GetValue<object>(Strip.MaxLimitProperty, typeof(Strip)); }
			set { SetValue(Strip.MaxLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MaxLimit")]
		[Category("Behavior")]
		public MarkupExtension MaxLimit_Source {
			get { return GetSource_(Strip.MaxLimitProperty); }
			set { SetSource(Strip.MaxLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MinLimit")]
		[Category("Behavior")]
		public object MinLimit {
			get { return GetValue<object>(Strip.MinLimitProperty, typeof(Strip)); }
			set { SetValue(Strip.MinLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MinLimit")]
		[Category("Behavior")]
		public MarkupExtension MinLimit_Source {
			get { return GetSource_(Strip.MinLimitProperty); }
			set { SetSource(Strip.MinLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Visible")]
		[Category("Behavior")]
		public bool Visible {
			// Visible is a plain bool wrapper. The getter returns whatever the base class reports
			// for VisibleProperty, and no default is supplied in this class.
			get { return GetValue<bool>(Strip.VisibleProperty, typeof(Strip)); }
			set { SetValue(Strip.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Visible")]
		[Category("Behavior")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(Strip.VisibleProperty); }
			set { SetSource(Strip.VisibleProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// The trigger counterpart repeats all eleven wrappers with the same keys and owner type, but
	/// it has neither _Source members nor a GetTargetType override. A change to a Strip property
	/// must therefore be mirrored in both classes.
	/// </summary>
	public class StripTriggerExtension : ChartElementTriggerExtension {
		[DXTypedStyleDescription(typeof(Strip), "AxisLabelText")]
		[Category("Presentation")]
		public string AxisLabelText {
			get { return GetValue<string>(Strip.AxisLabelTextProperty, typeof(Strip)); }
			set { SetValue(Strip.AxisLabelTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "BorderColor")]
		[Category("Presentation")]
		public Color BorderColor {
			get { return GetValue<Color>(Strip.BorderColorProperty, typeof(Strip)); }
			set { SetValue(Strip.BorderColorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Brush")]
		[Category("Brushes")]
		public Brush Brush {
			get { return GetValue<Brush>(Strip.BrushProperty, typeof(Strip)); }
			set { SetValue(Strip.BrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckableInLegend")]
		[Category("Behavior")]
		public bool CheckableInLegend {
			get { return GetValue<bool>(Strip.CheckableInLegendProperty, typeof(Strip)); }
			set { SetValue(Strip.CheckableInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "CheckedInLegend")]
		[Category("Behavior")]
		public bool CheckedInLegend {
			get { return GetValue<bool>(Strip.CheckedInLegendProperty, typeof(Strip)); }
			set { SetValue(Strip.CheckedInLegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Legend")]
		[Category("Presentation")]
		public object Legend {
			get { return GetValue<object>(Strip.LegendProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public DataTemplate LegendMarkerTemplate {
			get { return GetValue<DataTemplate>(Strip.LegendMarkerTemplateProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendMarkerTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "LegendText")]
		[Category("Presentation")]
		public string LegendText {
			get { return GetValue<string>(Strip.LegendTextProperty, typeof(Strip)); }
			set { SetValue(Strip.LegendTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MaxLimit")]
		[Category("Behavior")]
		public object MaxLimit {
			get { return GetValue<object>(Strip.MaxLimitProperty, typeof(Strip)); }
			set { SetValue(Strip.MaxLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "MinLimit")]
		[Category("Behavior")]
		public object MinLimit {
			get { return GetValue<object>(Strip.MinLimitProperty, typeof(Strip)); }
			set { SetValue(Strip.MinLimitProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Strip), "Visible")]
		[Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(Strip.VisibleProperty, typeof(Strip)); }
			set { SetValue(Strip.VisibleProperty, value); }
		}
	}
}
