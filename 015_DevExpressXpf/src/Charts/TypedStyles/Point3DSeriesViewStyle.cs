/*
 * Gives the MarkerSize setting of Point3DSeriesView a typed property on a style, with a
 * MarkupExtension _Source twin, and on a trigger extension. Both read and write MarkerSizeProperty
 * through the inherited GetValue and SetValue.
 */
using System;
using DevExpress.Xpf.Charts.Native;
	namespace DevExpress.Xpf.Charts.TypedStyles {
		public class Point3DSeriesViewStyle : Marker3DSeriesViewStyle {
			/// <summary>
			/// Targets Point3DSeriesView; the MarkerSize key and typeof arguments below name the
			/// same type and must stay in step with it.
			/// </summary>
			protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.Point3DSeriesView); }
			/// <summary>
			/// MarkerSize is a double forwarded as given. Its key is Point3DSeriesView's own field,
			/// separate from the SurfaceSeriesView key of the same name.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Point3DSeriesView), "MarkerSize")]
			public double MarkerSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty, typeof(DevExpress.Xpf.Charts.Point3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Point3DSeriesView), "MarkerSize")]
			public System.Windows.Markup.MarkupExtension MarkerSize_Source { get { return GetSource_(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty); } set { SetSource(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty, value); } }
		}
		/// <summary>
		/// Trigger counterpart that holds only the typed MarkerSize, with no source form.
		/// </summary>
		public class Point3DSeriesViewTriggerExtension : Marker3DSeriesViewTriggerExtension {
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Point3DSeriesView), "MarkerSize")]
			public double MarkerSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty, typeof(DevExpress.Xpf.Charts.Point3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Point3DSeriesView.MarkerSizeProperty, value); } }
		}
	}
