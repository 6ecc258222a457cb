/*
 * Trigger extension for SeriesSeriesPointsAction that mirrors the style's delay percentage, equal
 * speed and sequential settings as typed properties only, without MarkupExtension variants. It
 * derives from the empty series action trigger extension. Each getter passes the action's
 * dependency property and owner type to GetValue<T>, and each setter passes the property and value
 * to SetValue.
 */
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
	public class SeriesSeriesPointsActionTriggerExtension : SeriesAnimationActionTriggerExtension {
		#region DelayPercentage
		
		/// <summary>
		/// Delay percentage as a double, keyed on DelayPercentageProperty, the same key as the
		/// style's property.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "DelayPercentage"), Category("Behavior")]
		public double DelayPercentage { get { return this.GetValue<double>(SeriesSeriesPointsAction.DelayPercentageProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.DelayPercentageProperty,value); } } 
		#endregion
		#region EqualSpeed
		
		/// <summary>
		/// Equal speed switch, keyed on EqualSpeedProperty and read with GetValue&lt;bool&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "EqualSpeed"), Category("Behavior")]
		public bool EqualSpeed { get { return this.GetValue<bool>(SeriesSeriesPointsAction.EqualSpeedProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.EqualSpeedProperty,value); } } 
		#endregion
		#region Sequential
		
		/// <summary>
		/// Sequential switch, keyed on SequentialProperty and read with GetValue&lt;bool&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesSeriesPointsAction), "Sequential"), Category("Behavior")]
		public bool Sequential { get { return this.GetValue<bool>(SeriesSeriesPointsAction.SequentialProperty,typeof(SeriesSeriesPointsAction)); } set { SetValue(SeriesSeriesPointsAction.SequentialProperty,value); } } 
		#endregion
	}
}
