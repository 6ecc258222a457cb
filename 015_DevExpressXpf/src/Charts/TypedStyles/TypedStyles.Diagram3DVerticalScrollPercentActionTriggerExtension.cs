/*
 * Trigger extension for the vertical scroll action. It adds only the typed final vertical scroll
 * to the empty 3D action trigger base, with no MarkupExtension variant.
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
	public class Diagram3DVerticalScrollPercentActionTriggerExtension : Diagram3DAnimationActionTriggerExtension {
		#region FinalVerticalScrollPercent
		
		/// <summary>
		/// Reads through GetValue&lt;double&gt; and writes through SetValue on
		/// FinalVerticalScrollPercentProperty, the same key the style uses.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DVerticalScrollPercentAction), "FinalVerticalScrollPercent"), Category("Behavior")]
		public double FinalVerticalScrollPercent { get { return this.GetValue<double>(Diagram3DVerticalScrollPercentAction.FinalVerticalScrollPercentProperty,typeof(Diagram3DVerticalScrollPercentAction)); } set { SetValue(Diagram3DVerticalScrollPercentAction.FinalVerticalScrollPercentProperty,value); } } 
		#endregion
	}
}
