/*
 * Typed style for Diagram3DPerspectiveAction, derived from the common 3D action style. It exposes
 * the action's final perspective angle both as a double and as a MarkupExtension source, each
 * keyed on FinalPerspectiveAngleProperty.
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
	public class Diagram3DPerspectiveActionStyle : Diagram3DAnimationActionStyle {
		/// <summary>
		/// Narrows the target from Diagram3DAnimationAction to the perspective action.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Diagram3DPerspectiveAction);
		}
		#region FinalPerspectiveAngle
		
		/// <summary>
		/// Final perspective angle, read with GetValue&lt;double&gt; and written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DPerspectiveAction), "FinalPerspectiveAngle"), Category("Behavior")]
		public double FinalPerspectiveAngle { get { return this.GetValue<double>(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty,typeof(Diagram3DPerspectiveAction)); } set { SetValue(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the final perspective angle, stored and read through SetSource
		/// and GetSource_ under the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DPerspectiveAction), "FinalPerspectiveAngle"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FinalPerspectiveAngle_Source { get { return GetSource_(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty); } set { SetSource(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty, value); } } 
		#endregion
	}
}
