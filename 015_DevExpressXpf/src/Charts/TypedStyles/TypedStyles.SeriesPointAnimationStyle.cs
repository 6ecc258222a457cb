/*
 * Typed style for SeriesPointAnimation that exposes the starting numerical argument, starting
 * numerical value, starting rotation and target series point as typed properties, each with a
 * matching _Source property taking a MarkupExtension. Every typed getter calls GetValue<T> with
 * the SeriesPointAnimation dependency property and owner type, and every setter calls SetValue.
 * The _Source members go through GetSource_ and SetSource on the same key. Two of the settings are
 * nullable doubles, so null passes through their accessors as a value in its own right.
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
	public class SeriesPointAnimationStyle : ChartAnimationStyle {
		/// <summary>
		/// Replaces the ChartAnimationStyle target with SeriesPointAnimation.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(SeriesPointAnimation);
		}
		#region InitialNumericalArgument
		
		/// <summary>
		/// Starting numerical argument as double?. Reads use GetValue&lt;double?&gt;, so callers
		/// must handle a null result.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalArgument"), Category("Behavior")]
		public double? InitialNumericalArgument { get { return this.GetValue<double?>(SeriesPointAnimation.InitialNumericalArgumentProperty,typeof(SeriesPointAnimation)); } set { SetValue(SeriesPointAnimation.InitialNumericalArgumentProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting argument, keyed on
		/// InitialNumericalArgumentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalArgument"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialNumericalArgument_Source { get { return GetSource_(SeriesPointAnimation.InitialNumericalArgumentProperty); } set { SetSource(SeriesPointAnimation.InitialNumericalArgumentProperty, value); } } 
		#endregion
		#region InitialNumericalValue
		
		/// <summary>
		/// Starting numerical value, also double? and read with GetValue&lt;double?&gt;, so null
		/// must be handled the same way as for the argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalValue"), Category("Behavior")]
		public double? InitialNumericalValue { get { return this.GetValue<double?>(SeriesPointAnimation.InitialNumericalValueProperty,typeof(SeriesPointAnimation)); } set { SetValue(SeriesPointAnimation.InitialNumericalValueProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting value, under InitialNumericalValueProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalValue"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialNumericalValue_Source { get { return GetSource_(SeriesPointAnimation.InitialNumericalValueProperty); } set { SetSource(SeriesPointAnimation.InitialNumericalValueProperty, value); } } 
		#endregion
		#region InitialRotation
		
		/// <summary>
		/// Starting rotation as AnimationRotation. It is keyed on
		/// SeriesPointAnimation.InitialRotationProperty, not on the Diagram3DAnimation property of
		/// the same name, so the two styles set different keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialRotation"), Category("Behavior")]
		public AnimationRotation InitialRotation { get { return this.GetValue<AnimationRotation>(SeriesPointAnimation.InitialRotationProperty,typeof(SeriesPointAnimation)); } set { SetValue(SeriesPointAnimation.InitialRotationProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting rotation, sharing InitialRotationProperty with the
		/// typed member above.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialRotation"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialRotation_Source { get { return GetSource_(SeriesPointAnimation.InitialRotationProperty); } set { SetSource(SeriesPointAnimation.InitialRotationProperty, value); } } 
		#endregion
		#region TargetSeriesPoint
		
		/// <summary>
		/// Series point the animation targets, read with GetValue&lt;SeriesPoint&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "TargetSeriesPoint"), Category("Behavior")]
		public SeriesPoint TargetSeriesPoint { get { return this.GetValue<SeriesPoint>(SeriesPointAnimation.TargetSeriesPointProperty,typeof(SeriesPointAnimation)); } set { SetValue(SeriesPointAnimation.TargetSeriesPointProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the target point, so the point can come from an extension
		/// instead of being written inline.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointAnimation), "TargetSeriesPoint"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TargetSeriesPoint_Source { get { return GetSource_(SeriesPointAnimation.TargetSeriesPointProperty); } set { SetSource(SeriesPointAnimation.TargetSeriesPointProperty, value); } } 
		#endregion
	}
}
