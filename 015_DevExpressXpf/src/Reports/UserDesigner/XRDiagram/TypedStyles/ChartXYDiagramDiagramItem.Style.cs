/*
 * Declares the style and trigger-extension types for ChartXYDiagramDiagramItem by deriving from
 * the ChartXYDiagram2DDiagramItem counterparts. The style only overrides GetTargetType, and the
 * trigger extension adds nothing, so all their wrappers come from those bases.
 */
using System;using DevExpress.Xpf.TypedStyles;
using System.Windows;using DevExpress.Xpf.Reports.UserDesigner.General;using DevExpress.Xpf.Core;using System.Windows.Controls;using System.Windows.Data;using System.Windows.Media.Imaging;using DevExpress.Xpf.Editors;using DevExpress.Xpf.Reports.UserDesigner.Editors;using DevExpress.Xml;using System.Collections.ObjectModel;using DevExpress.Xpf.Reports.UserDesigner.Commands;using System.Reflection;using System.Threading.Tasks;using System.Windows.Automation.Peers;using DevExpress.Xpf.Contexts;using System.Collections;using DevExpress.Xpf.Grid;using System.Collections.Generic;using System.Windows.Media;using System.Windows.Input;using System.Drawing.Design;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	public class ChartXYDiagramDiagramItemStyle : ChartXYDiagram2DDiagramItemStyle{
		/// <summary>
		/// Without this override the style would report whatever target the
		/// ChartXYDiagram2DDiagramItemStyle base returns.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ChartXYDiagramDiagramItem);
		}
	}
	public class ChartXYDiagramDiagramItemTriggerExtension : ChartXYDiagram2DDiagramItemTriggerExtension{
	}
}
