/*
 * Typed style for SeriesSeriesPointsAction, derived from the empty series action style. It exposes
 * three settings of the action: a double delay percentage and two boolean switches, equal speed
 * and sequential. Each comes as a typed property using GetValue<T> and SetValue on the action's
 * dependency property, plus a _Source property that takes a MarkupExtension through GetSource_ and
 * SetSource on the same key.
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
	public class SeriesSeriesPointsActionStyle : SeriesAnimationActionStyle {
		/// <summary>
		/// Narrows the target from SeriesAnimationAction to SeriesSeriesPointsAction.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(SeriesSeriesPointsAction);
		}
		#region DelayPercentage
		
		/// <summary>
		/// Delay percentage as a double, read with GetValue&lt;double&gt; with
		/// SeriesSeriesPointsAction as owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "DelayPercentage"), Category("Behavior")]
		public double DelayPercentage { get { return this.GetValue<double>(SeriesSeriesPointsAction.DelayPercentageProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.DelayPercentageProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the delay percentage, under DelayPercentageProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "DelayPercentage"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension DelayPercentage_Source { get { return GetSource_(SeriesSeriesPointsAction.DelayPercentageProperty); } set { SetSource(SeriesSeriesPointsAction.DelayPercentageProperty, value); } } 
		#endregion
		#region EqualSpeed
		
		/// <summary>
		/// Equal speed switch, read with GetValue&lt;bool&gt; and written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "EqualSpeed"), Category("Behavior")]
		public bool EqualSpeed { get { return this.GetValue<bool>(SeriesSeriesPointsAction.EqualSpeedProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.EqualSpeedProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the equal speed switch, for cases where the bool comes from an
		/// extension.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "EqualSpeed"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension EqualSpeed_Source { get { return GetSource_(SeriesSeriesPointsAction.EqualSpeedProperty); } set { SetSource(SeriesSeriesPointsAction.EqualSpeedProperty, value); } } 
		#endregion
		#region Sequential
		
		/// <summary>
		/// Sequential switch, read with GetValue&lt;bool&gt; and written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "Sequential"), Category("Behavior")]
		public bool Sequential { get { return this.GetValue<bool>(SeriesSeriesPointsAction.SequentialProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.SequentialProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the sequential switch, keyed on SequentialProperty like its
		/// typed twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "Sequential"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension Sequential_Source { get { return GetSource_(SeriesSeriesPointsAction.SequentialProperty); } set { SetSource(SeriesSeriesPointsAction.SequentialProperty, value); } } 
		#endregion
	}
}
