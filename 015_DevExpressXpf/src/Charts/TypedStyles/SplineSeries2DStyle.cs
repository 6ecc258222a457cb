/*
 * Extends the line-series typed style and trigger extension with LineTension for SplineSeries2D.
 * The style adds a double value member and a MarkupExtension twin, both on
 * SplineSeries2D.LineTensionProperty. The trigger extension adds only the value form.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SplineSeries2DStyle : LineSeries2DStyle {
		/// <summary>
		/// Overrides the target type with SplineSeries2D. Inherited members still pass LineSeries2D
		/// keys and typeof(LineSeries2D) as their owner type.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(SplineSeries2D);}
		/// <summary>
		/// The Appearance category is used only for this member among the line and spline styles.
		/// </summary>
		[ System.ComponentModel.Category("Appearance")]
		[ DXTypedStyleDescription(typeof(SplineSeries2D), "LineTension")]
		public double LineTension {
			get { return GetValue<double>(SplineSeries2D.LineTensionProperty, typeof(SplineSeries2D));}
			set { SetValue(SplineSeries2D.LineTensionProperty, value);}
		 }
		[ DXTypedStyleDescription(typeof(SplineSeries2D), "LineTension")]
		[ System.ComponentModel.Category("Appearance")]
		public MarkupExtension LineTension_Source {
			get { return GetSource_(SplineSeries2D.LineTensionProperty);}
			set {SetSource(SplineSeries2D.LineTensionProperty, value);}
		 }

    }

    /// <summary>
    /// Inherits every LineSeries2DTriggerExtension member, including the two hidden Actual members,
    /// and adds LineTension on the same key as the style.
    /// </summary>
    public class SplineSeries2DTriggerExtension : LineSeries2DTriggerExtension {
        [ System.ComponentModel.Category("Appearance")]
        [ DXTypedStyleDescription(typeof(SplineSeries2D), "LineTension")]
        public double LineTension {
            get { return GetValue<double>(SplineSeries2D.LineTensionProperty, typeof(SplineSeries2D));}
            set { SetValue(SplineSeries2D.LineTensionProperty, value);}
         }
    }
}
