/*
 * Typed style for Diagram3DAnimation that exposes the animation's starting scroll, perspective,
 * rotation and zoom settings as strongly typed properties. Each setting comes as a pair. The plain
 * property's getter calls GetValue<T> with the Diagram3DAnimation dependency property and the
 * owner type, and its setter calls SetValue. The matching _Source property reads and writes a
 * MarkupExtension for the same dependency property through GetSource_ and SetSource. The class
 * holds no fields, so all state passes through these inherited calls keyed by the dependency
 * property.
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
	public class Diagram3DAnimationStyle : ChartAnimationStyle {
		/// <summary>
		/// Names Diagram3DAnimation as the type this style targets, replacing the
		/// ChartAnimationStyle choice. Every property below is keyed on a dependency property
		/// declared by that type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Diagram3DAnimation);
		}
		#region InitialHorizontalScrollPercent
		
		/// <summary>
		/// Starting horizontal scroll, as a double. This typed property and the _Source property
		/// below both address InitialHorizontalScrollPercentProperty, so renaming or replacing that
		/// key means changing all four accessors together.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialHorizontalScrollPercent"), Category("Behavior")]
		public double InitialHorizontalScrollPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialHorizontalScrollPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialHorizontalScrollPercentProperty,value); } } 
		/// <summary>
		/// Same setting supplied as a MarkupExtension instead of a literal double. It is stored
		/// through SetSource under the same dependency property and read back through GetSource_.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialHorizontalScrollPercent"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialHorizontalScrollPercent_Source { get { return GetSource_(Diagram3DAnimation.InitialHorizontalScrollPercentProperty); } set { SetSource(Diagram3DAnimation.InitialHorizontalScrollPercentProperty, value); } } 
		#endregion
		#region InitialPerspectiveAngle
		
		/// <summary>
		/// Starting perspective angle, a double handled like the scroll settings:
		/// GetValue&lt;double&gt; with the owner type on read, and SetValue on write.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialPerspectiveAngle"), Category("Behavior")]
		public double InitialPerspectiveAngle { get { return this.GetValue<double>(Diagram3DAnimation.InitialPerspectiveAngleProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialPerspectiveAngleProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting perspective angle, keyed on
		/// InitialPerspectiveAngleProperty like its typed twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialPerspectiveAngle"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialPerspectiveAngle_Source { get { return GetSource_(Diagram3DAnimation.InitialPerspectiveAngleProperty); } set { SetSource(Diagram3DAnimation.InitialPerspectiveAngleProperty, value); } } 
		#endregion
		#region InitialRotation
		
		/// <summary>
		/// Starting rotation, typed as AnimationRotation rather than double. The getter reads it
		/// with GetValue&lt;AnimationRotation&gt;, so the property type and the generic argument
		/// must change together.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialRotation"), Category("Behavior")]
		public AnimationRotation InitialRotation { get { return this.GetValue<AnimationRotation>(Diagram3DAnimation.InitialRotationProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialRotationProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting rotation, for cases where the rotation object comes
		/// from an extension rather than being written inline.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialRotation"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialRotation_Source { get { return GetSource_(Diagram3DAnimation.InitialRotationProperty); } set { SetSource(Diagram3DAnimation.InitialRotationProperty, value); } } 
		#endregion
		#region InitialVerticalScrollPercent
		
		/// <summary>
		/// Starting vertical scroll, the vertical counterpart of InitialHorizontalScrollPercent,
		/// with the same double type and the same accessor pattern.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialVerticalScrollPercent"), Category("Behavior")]
		public double InitialVerticalScrollPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialVerticalScrollPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialVerticalScrollPercentProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting vertical scroll, keyed on
		/// InitialVerticalScrollPercentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialVerticalScrollPercent"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialVerticalScrollPercent_Source { get { return GetSource_(Diagram3DAnimation.InitialVerticalScrollPercentProperty); } set { SetSource(Diagram3DAnimation.InitialVerticalScrollPercentProperty, value); } } 
		#endregion
		#region InitialZoomPercent
		
		/// <summary>
		/// Starting zoom as a double, read and written through InitialZoomPercentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialZoomPercent"), Category("Behavior")]
		public double InitialZoomPercent { get { return this.GetValue<double>(Diagram3DAnimation.InitialZoomPercentProperty,typeof(Diagram3DAnimation)); } set { SetValue(Diagram3DAnimation.InitialZoomPercentProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the starting zoom. Like every _Source member here, it carries
		/// the same description and category attributes as its typed twin, so the two are grouped
		/// together under Behavior.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DAnimation), "InitialZoomPercent"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension InitialZoomPercent_Source { get { return GetSource_(Diagram3DAnimation.InitialZoomPercentProperty); } set { SetSource(Diagram3DAnimation.InitialZoomPercentProperty, value); } } 
		#endregion
	}
}
