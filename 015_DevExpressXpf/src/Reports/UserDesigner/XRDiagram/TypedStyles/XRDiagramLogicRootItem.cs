/*
 * Inserts two levels between the XRControlDiagramItem pair and the chart item pair:
 * SimpleXRControlDiagramItemBase and XRDiagramLogicRootItem. None of the four classes adds a
 * property; the styles only narrow their target type in turn. The XRChartDiagramItem classes
 * derive from the root item pair.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRDiagramLogicRootItemStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class SimpleXRControlDiagramItemBaseTriggerExtension : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRControlDiagramItemTriggerExtension {
	}

	#region #ME
	public class SimpleXRControlDiagramItemBaseStyle : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRControlDiagramItemStyle {
		protected override Type GetTargetType()
		{
			return typeof(SimpleXRControlDiagramItemBase);
		}
	}
	#endregion #ME

	public class XRDiagramLogicRootItemTriggerExtension : SimpleXRControlDiagramItemBaseTriggerExtension {
	}

	public class XRDiagramLogicRootItemStyle : SimpleXRControlDiagramItemBaseStyle {
		protected override Type GetTargetType()
		{
			return typeof(XRDiagramLogicRootItem);
		}
	}
}
