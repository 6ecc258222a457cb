/*
 * Trigger extension that mirrors the Diagram3DAnimation settings of the typed style, so the same
 * starting scroll, perspective, rotation and zoom values can be set from a trigger. Unlike the
 * style, it offers only the typed properties, with no _Source counterparts, and it adds the
 * Actions collection. Every getter calls GetValue<T> with the Diagram3DAnimation dependency
 * property and owner type, and every setter calls SetValue with the property and value.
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
	public class Diagram3DAnimationTriggerExtension : ChartAnimationTriggerExtension {
		#region InitialHorizontalScrollPercent
		
		/// <summary>
		/// Starting horizontal scroll, keyed on the same dependency property as the style's
		/// property of that name.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialHorizontalScrollPercent"), Category("Behavior")]
		public double InitialHorizontalScrollPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialHorizontalScrollPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialHorizontalScrollPercentProperty,value); } } 
		#endregion
		#region InitialPerspectiveAngle
		
		/// <summary>
		/// Starting perspective angle as a double. There is no _Source variant on the trigger side.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialPerspectiveAngle"), Category("Behavior")]
		public double InitialPerspectiveAngle { get { return this.GetValue<double>(Diagram3DAnimation.InitialPerspectiveAngleProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialPerspectiveAngleProperty,value); } } 
		#endregion
		#region InitialRotation
		
		/// <summary>
		/// Starting rotation, read with GetValue&lt;AnimationRotation&gt;, so its type must match
		/// the one the style uses for the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialRotation"), Category("Behavior")]
		public AnimationRotation InitialRotation { get { return this.GetValue<AnimationRotation>(Diagram3DAnimation.InitialRotationProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialRotationProperty,value); } } 
		#endregion
		#region InitialVerticalScrollPercent
		
		/// <summary>
		/// Starting vertical scroll as a double, keyed on InitialVerticalScrollPercentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialVerticalScrollPercent"), Category("Behavior")]
		public double InitialVerticalScrollPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialVerticalScrollPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialVerticalScrollPercentProperty,value); } } 
		#endregion
		#region InitialZoomPercent
		
		/// <summary>
		/// Starting zoom as a double, keyed on InitialZoomPercentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialZoomPercent"), Category("Behavior")]
		public double InitialZoomPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialZoomPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialZoomPercentProperty,value); } } 
		#endregion
		#region Actions
		
		/// <summary>
		/// Collection of actions for the animation, typed as Diagram3DAnimationActionCollection and
		/// listed under the Elements category rather than Behavior. It is the only member here with
		/// no counterpart in Diagram3DAnimationStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "Actions"), Category("Elements")]
		public Diagram3DAnimationActionCollection Actions { get { return this.GetValue<Diagram3DAnimationActionCollection>(Diagram3DAnimation.ActionsProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.ActionsProperty,value); } } 
		#endregion
	}
}
