/*
 * Typed style for Diagram3DHorizontalScrollPercentAction, built on the common 3D action style. It
 * exposes the action's final horizontal scroll both as a typed double and as a MarkupExtension
 * source. Both members are keyed on FinalHorizontalScrollPercentProperty, going through GetValue,
 * SetValue, GetSource_ and SetSource.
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
	public class Diagram3DHorizontalScrollPercentActionStyle : Diagram3DAnimationActionStyle {
		/// <summary>
		/// Replaces the base class's target, Diagram3DAnimationAction, with the more specific
		/// horizontal scroll action type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Diagram3DHorizontalScrollPercentAction);
		}
		#region FinalHorizontalScrollPercent
		
		/// <summary>
		/// Final horizontal scroll value, read with GetValue&lt;double&gt; with the action type as
		/// owner, and written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DHorizontalScrollPercentAction), "FinalHorizontalScrollPercent"), Category("Behavior")]
		public double FinalHorizontalScrollPercent { get { return this.GetValue<double>(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty,typeof(Diagram3DHorizontalScrollPercentAction)); } set { SetValue(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the same value, sharing its dependency property key, so a change
		/// to that key must be made in both members.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DHorizontalScrollPercentAction), "FinalHorizontalScrollPercent"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FinalHorizontalScrollPercent_Source { get { return GetSource_(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty); } set { SetSource(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty, value); } } 
		#endregion
	}
}
