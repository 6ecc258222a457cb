using System;
using System.ComponentModel;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Charts.Model;
using DevExpress.Charts.Native;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Media.Animation;
using System.Windows.Markup;
using DevExpress.XtraPrinting.BarCode.Native;

namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Typed style whose setters store values keyed by the CircularLineSeries2D dependency
	/// properties, so every property here applies to that series type and to any type derived from
	/// it.
	/// </summary>
	public class CircularLineSeries2DStyle : CircularSeries2DStyle {
		/// <summary>
		/// The target type must match the series the properties belong to; the scatter subclass
		/// overrides this again so the same property set can target CircularLineScatterSeries2D.
		/// </summary>
		protected override Type GetTargetType() { return typeof(CircularLineSeries2D); }

		#region Properties
		/// <summary>Specifies whether or not the line is inscribed into a closed curve. Gets or sets the value of the CircularLineSeries2D.Closed dependency property.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "Closed")]
		public bool Closed {
			// The getter passes the owning type as well as the property, so the typed lookup reads
			// the value under CircularLineSeries2D rather than under this style class.
			get { return this.GetValue<bool>(CircularLineSeries2D.ClosedProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ClosedProperty, value); }
		}
		/// <summary>Specifies whether or not the line is inscribed into a closed curve. Gets or sets the value of the CircularLineSeries2D.Closed dependency property.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "Closed")]
		public MarkupExtension Closed_Source { 
			// The _Source pair lets markup give a binding or resource instead of a literal, and
			// both members write to the same dependency property as Closed.
			get { return GetSource_(CircularLineSeries2D.ClosedProperty); } 
			set { SetSource(CircularLineSeries2D.ClosedProperty, value); } 
		}
		/// <summary>
		///  Gets or sets a series line style.
		///
		/// </summary>        
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "LineStyle")]
		public LineStyle LineStyle {
			// LineStyle is a reference type, so a style that never set it may hand back null or
			// the property's default instead of a new instance.
			get { return this.GetValue<LineStyle>(CircularLineSeries2D.LineStyleProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.LineStyleProperty, value); }
		}
		/// <summary>
		///  Gets or sets a series line style.
		///
		/// </summary>        
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "LineStyle")]
		public MarkupExtension LineStyle_Source { 
			get { return GetSource_(CircularLineSeries2D.LineStyleProperty); } 
			set { SetSource(CircularLineSeries2D.LineStyleProperty, value); } 
		}
		/// <summary>Gets or sets whether or not markers are visible.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "MarkerVisible")]
		public bool MarkerVisible {
			get { return this.GetValue<bool>(CircularLineSeries2D.MarkerVisibleProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.MarkerVisibleProperty, value); }
		}
		/// <summary>Gets or sets whether or not markers are visible.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "MarkerVisible")]
		public MarkupExtension MarkerVisible_Source { 
			get { return GetSource_(CircularLineSeries2D.MarkerVisibleProperty); } 
			set { SetSource(CircularLineSeries2D.MarkerVisibleProperty, value); } 
		}
		/// <summary>Gets or sets animation settings governing series appearance. Gets or sets the value of the CircularLineSeries2D.SeriesAnimation dependency property.</summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "SeriesAnimation")]
		public CircularLineAnimationBase SeriesAnimation {
			// Only CircularLineAnimationBase values fit here; the range area style uses
			// CircularAreaAnimationBase for its property of the same name.
			get { return this.GetValue<CircularLineAnimationBase>(CircularLineSeries2D.SeriesAnimationProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.SeriesAnimationProperty, value); }
		}
		/// <summary>Gets or sets animation settings governing series appearance. Gets or sets the value of the CircularLineSeries2D.SeriesAnimation dependency property.</summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "SeriesAnimation")]
		public MarkupExtension SeriesAnimation_Source { 
			get { return GetSource_(CircularLineSeries2D.SeriesAnimationProperty); } 
			set { SetSource(CircularLineSeries2D.SeriesAnimationProperty, value); } 
		}
		/// <summary>Gets or sets whether or not isolated points should be displayed. Gets or sets the value of the CircularLineSeries2D.ShowIsolatedPoints dependency property.</summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "ShowIsolatedPoints")]
		public bool ShowIsolatedPoints {
			get { return this.GetValue<bool>(CircularLineSeries2D.ShowIsolatedPointsProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ShowIsolatedPointsProperty, value); }
		}
		/// <summary>Gets or sets whether or not isolated points should be displayed. Gets or sets the value of the CircularLineSeries2D.ShowIsolatedPoints dependency property.</summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "ShowIsolatedPoints")]
		public MarkupExtension ShowIsolatedPoints_Source { 
			get { return GetSource_(CircularLineSeries2D.ShowIsolatedPointsProperty); } 
			set { SetSource(CircularLineSeries2D.ShowIsolatedPointsProperty, value); } 
		}
		#endregion

	}

	/// <summary>
	/// Trigger counterpart of the style: it writes to the same dependency properties but offers no
	/// _Source members, so each value must be a literal.
	/// </summary>
	public class CircularLineSeries2DTriggerExtension : CircularSeries2DTriggerExtension {
		#region Properties
		/// <summary>Specifies whether or not the line is inscribed into a closed curve. Gets or sets the value of the CircularLineSeries2D.Closed dependency property.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "Closed")]
		public bool Closed {
			get { return this.GetValue<bool>(CircularLineSeries2D.ClosedProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ClosedProperty, value); }
		}
		/// <summary>
		///  Gets or sets a series line style.
		///
		/// </summary>        
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "LineStyle")]
		public LineStyle LineStyle {
			get { return this.GetValue<LineStyle>(CircularLineSeries2D.LineStyleProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.LineStyleProperty, value); }
		}
		/// <summary>Gets or sets whether or not markers are visible.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "MarkerVisible")]
		public bool MarkerVisible {
			get { return this.GetValue<bool>(CircularLineSeries2D.MarkerVisibleProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.MarkerVisibleProperty, value); }
		}
		/// <summary>Gets or sets animation settings governing series appearance. Gets or sets the value of the CircularLineSeries2D.SeriesAnimation dependency property.</summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "SeriesAnimation")]
		public CircularLineAnimationBase SeriesAnimation {
			get { return this.GetValue<CircularLineAnimationBase>(CircularLineSeries2D.SeriesAnimationProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.SeriesAnimationProperty, value); }
		}
		/// <summary>Gets or sets whether or not isolated points should be displayed. Gets or sets the value of the CircularLineSeries2D.ShowIsolatedPoints dependency property.</summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularLineSeries2D), "ShowIsolatedPoints")]
		public bool ShowIsolatedPoints {
			get { return this.GetValue<bool>(CircularLineSeries2D.ShowIsolatedPointsProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ShowIsolatedPointsProperty, value); }
		}
		/// <summary>
		///  Gets or sets a line style of the series, taking into account the current document theme.
		///
		/// </summary>        
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), DXTypedStyleDescription(typeof(CircularLineSeries2D), "ActualLineStyle")]
		[Browsable(false)]
		public LineStyle ActualLineStyle {
			// ActualLineStyle and ActualLineThickness are hidden from the designer and from
			// IntelliSense, yet trigger setters can still target them.
			get { return this.GetValue<LineStyle>(CircularLineSeries2D.ActualLineStyleProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ActualLineStyleProperty, value); }
		}
		/// <summary>
		///  Gets or sets a thickness of the series line, taking into account the current document theme.
		///
		/// </summary>        
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), DXTypedStyleDescription(typeof(CircularLineSeries2D), "ActualLineThickness")]
		[Browsable(false)]
		public int ActualLineThickness {
			// The thickness is read as an int, so a setter value must convert to a whole number.
			get { return this.GetValue<int>(CircularLineSeries2D.ActualLineThicknessProperty, typeof(CircularLineSeries2D)); }
			set { SetValue(CircularLineSeries2D.ActualLineThicknessProperty, value); }
		}
		#endregion

	}

	/// <summary>
	/// Adds no properties; it reuses the line style members and changes only the target type.
	/// </summary>
	public class CircularLineScatterSeries2DStyle : CircularLineSeries2DStyle {
		protected override Type GetTargetType() { return typeof(CircularLineScatterSeries2D); }
		#region Properties
		#endregion

	}
	
	/// <summary>
	/// Empty subclass that keeps trigger typing in line with the scatter style class.
	/// </summary>
	public class CircularLineScatterSeries2DTriggerExtension : CircularLineSeries2DTriggerExtension {
		#region Properties
		#endregion

	}
}
