/*
 * Typed style for Diagram3DZoomAction, derived from the common 3D action style. It exposes the
 * final zoom as a typed double and as a MarkupExtension source, both keyed on
 * FinalZoomPercentProperty.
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
	public class Diagram3DZoomActionStyle : Diagram3DAnimationActionStyle {
		/// <summary>
		/// Narrows the target from Diagram3DAnimationAction to the zoom action.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Diagram3DZoomAction);
		}
		#region FinalZoomPercent
		
		/// <summary>
		/// Final zoom value, read with GetValue&lt;double&gt; with the action type as owner, and
		/// written with SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DZoomAction), "FinalZoomPercent"), Category("Behavior")]
		public double FinalZoomPercent { get { return this.GetValue<double>(Diagram3DZoomAction.FinalZoomPercentProperty,typeof(Diagram3DZoomAction)); } set { SetValue(Diagram3DZoomAction.FinalZoomPercentProperty,value); } } 
		/// <summary>
		/// MarkupExtension form of the final zoom, stored through SetSource under the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(Diagram3DZoomAction), "FinalZoomPercent"), Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FinalZoomPercent_Source { get { return GetSource_(Diagram3DZoomAction.FinalZoomPercentProperty); } set { SetSource(Diagram3DZoomAction.FinalZoomPercentProperty, value); } } 
		#endregion
	}
}
