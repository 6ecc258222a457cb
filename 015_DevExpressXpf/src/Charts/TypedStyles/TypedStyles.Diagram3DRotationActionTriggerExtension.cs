/*
 * Trigger extension for the rotation action. It adds the typed Rotation property to the empty 3D
 * action trigger base, with no MarkupExtension variant.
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
	public class Diagram3DRotationActionTriggerExtension : Diagram3DAnimationActionTriggerExtension {
		#region Rotation
		
		/// <summary>
		/// Keyed on RotationProperty with Diagram3DRotationAction as owner type, matching the
		/// style's property of the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DRotationAction), "Rotation"), Category("Behavior")]
		public AnimationRotation Rotation { get { return this.GetValue<AnimationRotation>(Diagram3DRotationAction.RotationProperty,typeof(Diagram3DRotationAction)); } set { SetValue(Diagram3DRotationAction.RotationProperty,value); } } 
		#endregion
	}
}
