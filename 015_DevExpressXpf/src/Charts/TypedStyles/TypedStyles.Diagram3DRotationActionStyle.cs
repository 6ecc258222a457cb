/*
 * Typed style for Diagram3DRotationAction, derived from the common 3D action style. Its one
 * setting, Rotation, is an AnimationRotation offered both directly and as a MarkupExtension
 * source, and both are keyed on RotationProperty.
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
	public class Diagram3DRotationActionStyle : Diagram3DAnimationActionStyle {
		/// <summary>
		/// Narrows the target from Diagram3DAnimationAction to the rotation action.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Diagram3DRotationAction);
		}
		#region Rotation
		
		/// <summary>
		/// Rotation value read with GetValue&lt;AnimationRotation&gt;. Unlike the other action
		/// styles, this one holds an AnimationRotation rather than a double.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DRotationAction), "Rotation"), Category("Behavior")]
		public AnimationRotation Rotation { get { return this.GetValue<AnimationRotation>(Diagram3DRotationAction.RotationProperty,typeof(Diagram3DRotationAction)); } set { SetValue(Diagram3DRotationAction.RotationProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the rotation, under the same dependency property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DRotationAction), "Rotation"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension Rotation_Source { get { return GetSource_(Diagram3DRotationAction.RotationProperty); } set { SetSource(Diagram3DRotationAction.RotationProperty, value); } } 
		#endregion
	}
}
