/*
 * Typed style and trigger classes for the range-control client line, area and bar views. Each
 * property reads and writes the matching dependency property of the view through GetValue<T> and
 * SetValue, so that style setters can be written as typed properties. The style classes override
 * GetTargetType to report which view they apply to. They also add _Source twins that route a
 * MarkupExtension through GetSource_ and SetSource for the same dependency property. The area
 * classes derive from the line classes and so also carry the marker properties, while the bar
 * classes derive from the common view base and add only BarDistance.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.RangeControlClient;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Media;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
	/// <summary>
	/// Targets RangeControlClientLineView. Every property here keys on a field declared on that
	/// view, and the getters pass that view as the owner type in GetValue's second argument.
	/// </summary>
	public class RangeControlClientLineViewStyle : RangeControlClientViewStyle {
		protected override Type GetTargetType() { return typeof(RangeControlClientLineView); }
		/// <summary>
		/// The attribute string names the view property that this wrapper stands for, and it
		/// matches the MarkerBrushProperty field used in the accessors below.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerBrush")]
		[System.ComponentModel.Category("Appearance")]
		public SolidColorBrush MarkerBrush {
			// The generic argument fixes the type that the stored value is read back as, so it has
			// to agree with this wrapper's SolidColorBrush type.
			get { return this.GetValue<SolidColorBrush>(RangeControlClientLineView.MarkerBrushProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.MarkerBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerBrush")]
		[System.ComponentModel.Category("Appearance")]
		public MarkupExtension MarkerBrush_Source {
			get { return GetSource_(RangeControlClientLineView.MarkerBrushProperty); }
			set { SetSource(RangeControlClientLineView.MarkerBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerSize")]
		[System.ComponentModel.Category("Appearance")]
		public int MarkerSize {
			get { return this.GetValue<int>(RangeControlClientLineView.MarkerSizeProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.MarkerSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerSize")]
		[System.ComponentModel.Category("Appearance")]
		public MarkupExtension MarkerSize_Source {
			get { return GetSource_(RangeControlClientLineView.MarkerSizeProperty); }
			set { SetSource(RangeControlClientLineView.MarkerSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "ShowMarkers")]
		[System.ComponentModel.Category("Appearance")]
		public bool ShowMarkers {
			get { return this.GetValue<bool>(RangeControlClientLineView.ShowMarkersProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.ShowMarkersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "ShowMarkers")]
		[System.ComponentModel.Category("Appearance")]
		public MarkupExtension ShowMarkers_Source {
			get { return GetSource_(RangeControlClientLineView.ShowMarkersProperty); }
			set { SetSource(RangeControlClientLineView.ShowMarkersProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart of the line view style. It has the same three properties keyed on the
	/// same fields, but no _Source twins and no GetTargetType override.
	/// </summary>
	public class RangeControlClientLineViewTriggerExtension : RangeControlClientViewTriggerExtension {
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerBrush")]
		[System.ComponentModel.Category("Appearance")]
		public SolidColorBrush MarkerBrush {
			get { return this.GetValue<SolidColorBrush>(RangeControlClientLineView.MarkerBrushProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.MarkerBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "MarkerSize")]
		[System.ComponentModel.Category("Appearance")]
		public int MarkerSize {
			get { return this.GetValue<int>(RangeControlClientLineView.MarkerSizeProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.MarkerSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientLineView), "ShowMarkers")]
		[System.ComponentModel.Category("Appearance")]
		public bool ShowMarkers {
			get { return this.GetValue<bool>(RangeControlClientLineView.ShowMarkersProperty, typeof(RangeControlClientLineView)); }
			set { SetValue(RangeControlClientLineView.ShowMarkersProperty, value); }
		}
	}
	/// <summary>
	/// Inherits MarkerBrush, MarkerSize and ShowMarkers from the line style, whose getters still
	/// pass RangeControlClientLineView as the owner type. It overrides the target type to
	/// RangeControlClientAreaView, so one instance carries both the marker setters and AreaOpacity.
	/// </summary>
	public class RangeControlClientAreaViewStyle : RangeControlClientLineViewStyle {
		protected override Type GetTargetType() { return typeof(RangeControlClientAreaView); }
		[DXTypedStyleDescription(typeof(RangeControlClientAreaView), "AreaOpacity")]
		[System.ComponentModel.Category("Appearance")]
		public double AreaOpacity {
			get { return this.GetValue<double>(RangeControlClientAreaView.AreaOpacityProperty, typeof(RangeControlClientAreaView)); }
			set { SetValue(RangeControlClientAreaView.AreaOpacityProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientAreaView), "AreaOpacity")]
		[System.ComponentModel.Category("Appearance")]
		public MarkupExtension AreaOpacity_Source {
			get { return GetSource_(RangeControlClientAreaView.AreaOpacityProperty); }
			set { SetSource(RangeControlClientAreaView.AreaOpacityProperty, value); }
		}
	}
	/// <summary>
	/// Derives from the line trigger, so a trigger aimed at an area view can set the marker
	/// properties as well as AreaOpacity.
	/// </summary>
	public class RangeControlClientAreaViewTriggerExtension : RangeControlClientLineViewTriggerExtension {
		[DXTypedStyleDescription(typeof(RangeControlClientAreaView), "AreaOpacity")]
		[System.ComponentModel.Category("Appearance")]
		public double AreaOpacity {
			get { return this.GetValue<double>(RangeControlClientAreaView.AreaOpacityProperty, typeof(RangeControlClientAreaView)); }
			set { SetValue(RangeControlClientAreaView.AreaOpacityProperty, value); }
		}
	}
	/// <summary>
	/// Derives from the shared view style, not from the line style, so a bar style has no marker
	/// properties. Its one addition, BarDistance, is grouped under Layout rather than Appearance.
	/// </summary>
	public class RangeControlClientBarViewStyle : RangeControlClientViewStyle {
		protected override Type GetTargetType() { return typeof(RangeControlClientBarView); }
		[DXTypedStyleDescription(typeof(RangeControlClientBarView), "BarDistance")]
		[System.ComponentModel.Category("Layout")]
		public int BarDistance {
			get { return this.GetValue<int>(RangeControlClientBarView.BarDistanceProperty, typeof(RangeControlClientBarView)); }
			set { SetValue(RangeControlClientBarView.BarDistanceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeControlClientBarView), "BarDistance")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension BarDistance_Source {
			get { return GetSource_(RangeControlClientBarView.BarDistanceProperty); }
			set { SetSource(RangeControlClientBarView.BarDistanceProperty, value); }
		}
	}
	/// <summary>
	/// Mirrors the bar style's BarDistance without a _Source twin, and inherits from the common
	/// trigger base rather than from the line trigger.
	/// </summary>
	public class RangeControlClientBarViewTriggerExtension : RangeControlClientViewTriggerExtension {
		[DXTypedStyleDescription(typeof(RangeControlClientBarView), "BarDistance")]
		[System.ComponentModel.Category("Layout")]
		public int BarDistance {
			get { return this.GetValue<int>(RangeControlClientBarView.BarDistanceProperty, typeof(RangeControlClientBarView)); }
			set { SetValue(RangeControlClientBarView.BarDistanceProperty, value); }
		}
	}
}
