/*
 * Trigger extension for the zoom action. It adds the typed final zoom to the empty 3D action
 * trigger base, without a MarkupExtension variant.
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
	public class Diagram3DZoomActionTriggerExtension : Diagram3DAnimationActionTriggerExtension {
		#region FinalZoomPercent
		
		/// <summary>
		/// Keyed on FinalZoomPercentProperty with Diagram3DZoomAction as owner type, like the
		/// style's property.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DZoomAction), "FinalZoomPercent"), Category("Behavior")]
		public double FinalZoomPercent { get { return this.GetValue<double>(Diagram3DZoomAction.FinalZoomPercentProperty,typeof(Diagram3DZoomAction)); } set { SetValue(Diagram3DZoomAction.FinalZoomPercentProperty,value); } } 
		#endregion
	}
}
