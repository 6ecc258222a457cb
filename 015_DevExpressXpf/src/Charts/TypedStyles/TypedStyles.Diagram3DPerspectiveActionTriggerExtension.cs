/*
 * Trigger extension for the perspective action. It inherits the empty 3D action trigger base and
 * adds just the typed final perspective angle, without a MarkupExtension variant.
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
	public class Diagram3DPerspectiveActionTriggerExtension : Diagram3DAnimationActionTriggerExtension {
		#region FinalPerspectiveAngle
		
		/// <summary>
		/// Reads through GetValue&lt;double&gt; with Diagram3DPerspectiveAction as owner type and
		/// writes through SetValue, both on FinalPerspectiveAngleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DPerspectiveAction), "FinalPerspectiveAngle"), Category("Behavior")]
		public double FinalPerspectiveAngle { get { return this.GetValue<double>(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty,typeof(Diagram3DPerspectiveAction)); } set { SetValue(Diagram3DPerspectiveAction.FinalPerspectiveAngleProperty,value); } } 
		#endregion
	}
}
