/*
 * Declares the style and trigger-extension types for ReportHeaderBandDiagramItem by deriving from
 * the BandDiagramItem bases. The style overrides only GetTargetType to report
 * ReportHeaderBandDiagramItem. The trigger extension declares no members of its own.
 */
using System;using DevExpress.Xpf.TypedStyles;
using System.Windows;using DevExpress.Xpf.Reports.UserDesigner.General;using DevExpress.Xpf.Core;using System.Windows.Controls;using System.Windows.Data;using System.Windows.Media.Imaging;using DevExpress.Xpf.Editors;using DevExpress.Xpf.Reports.UserDesigner.Editors;using DevExpress.Xml;using System.Collections.ObjectModel;using DevExpress.Xpf.Reports.UserDesigner.Commands;using System.Reflection;using System.Threading.Tasks;using System.Windows.Automation.Peers;using DevExpress.Xpf.Contexts;using System.Collections;using DevExpress.Xpf.Grid;using System.Collections.Generic;using System.Windows.Media;using System.Windows.Input;using System.Drawing.Design;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	public class ReportHeaderBandDiagramItemStyle : BandDiagramItemStyle{
		/// <summary>
		/// This is the sole override; every wrapper the style offers comes unchanged from
		/// BandDiagramItemStyle.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ReportHeaderBandDiagramItem);
		}
	}
	public class ReportHeaderBandDiagramItemTriggerExtension : BandDiagramItemTriggerExtension{
	}
}
