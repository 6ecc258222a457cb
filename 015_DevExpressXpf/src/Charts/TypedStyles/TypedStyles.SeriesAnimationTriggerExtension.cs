/*
 * Trigger extension for SeriesAnimation that exposes the target series and the actions collection
 * as typed properties. Each getter calls GetValue<T> with the SeriesAnimation dependency property
 * and owner type, and each setter calls SetValue. Neither property has a MarkupExtension variant.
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
	public class SeriesAnimationTriggerExtension : ChartAnimationTriggerExtension {
		#region TargetSeries
		
		/// <summary>
		/// Target series, keyed on the same dependency property as the style's TargetSeries.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesAnimation), "TargetSeries"), Category("Behavior")]
		public Series TargetSeries { get { return this.GetValue<Series>(SeriesAnimation.TargetSeriesProperty,typeof(SeriesAnimation)); } set { SetValue(SeriesAnimation.TargetSeriesProperty,value); } } 
		#endregion
		#region Actions
		
		/// <summary>
		/// Actions run by the animation, typed as SeriesAnimationActionCollection and grouped under
		/// Elements. The style has no counterpart for it.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesAnimation), "Actions"), Category("Elements")]
		public SeriesAnimationActionCollection Actions { get { return this.GetValue<SeriesAnimationActionCollection>(SeriesAnimation.ActionsProperty,typeof(SeriesAnimation)); } set { SetValue(SeriesAnimation.ActionsProperty,value); } } 
		#endregion
	}
}
