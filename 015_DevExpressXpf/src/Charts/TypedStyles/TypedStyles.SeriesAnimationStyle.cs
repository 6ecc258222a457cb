/*
 * Typed style for SeriesAnimation that adds the series the animation targets. The series is
 * offered as a typed Series and as a MarkupExtension source, both keyed on
 * SeriesAnimation.TargetSeriesProperty.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Automation.Peers;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors;
using DevExpress.Data;
using DevExpress.Data.Utils;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.LookUp;
using DevExpress.Xpf.Base;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Layout;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Docking.Base;
using DevExpress.Xpf.Ribbon;
using DevExpress.Mvvm;
using DevExpress.Xpf.Charts;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SeriesAnimationStyle : ChartAnimationStyle {
		/// <summary>
		/// Replaces the ChartAnimationStyle target with SeriesAnimation.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(SeriesAnimation);
		}
		#region TargetSeries
		
		/// <summary>
		/// Series object the animation applies to, read with GetValue&lt;Series&gt; and the owner
		/// type, and written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesAnimation), "TargetSeries"), Category("Behavior")]
		public Series TargetSeries { get { return this.GetValue<Series>(SeriesAnimation.TargetSeriesProperty,typeof(SeriesAnimation)); } set { SetValue(SeriesAnimation.TargetSeriesProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the target series, so it can come from an extension instead of
		/// an inline object.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesAnimation), "TargetSeries"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TargetSeries_Source { get { return GetSource_(SeriesAnimation.TargetSeriesProperty); } set { SetSource(SeriesAnimation.TargetSeriesProperty, value); } } 
		#endregion
	}
}
