/*
 * Trigger extension counterpart of the horizontal scroll action style. It derives from the empty
 * 3D action trigger extension and adds only the typed FinalHorizontalScrollPercent property, with
 * no MarkupExtension variant. Reads call GetValue<double> with the action's dependency property
 * and owner type, and writes call SetValue.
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
	public class Diagram3DHorizontalScrollPercentActionTriggerExtension : Diagram3DAnimationActionTriggerExtension {
		#region FinalHorizontalScrollPercent
		
		/// <summary>
		/// Keyed on FinalHorizontalScrollPercentProperty, the same key the style uses.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DHorizontalScrollPercentAction), "FinalHorizontalScrollPercent"), Category("Behavior")]
		public double FinalHorizontalScrollPercent { get { return this.GetValue<double>(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty,typeof(Diagram3DHorizontalScrollPercentAction)); } set { SetValue(Diagram3DHorizontalScrollPercentAction.FinalHorizontalScrollPercentProperty,value); } } 
		#endregion
	}
}
