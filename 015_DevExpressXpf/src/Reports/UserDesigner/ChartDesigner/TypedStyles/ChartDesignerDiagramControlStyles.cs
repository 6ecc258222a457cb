/*
 * Retargets the inherited XRDiagramControl style to ChartDesignerDiagramControl, keeping all its
 * typed properties. The matching trigger extension adds nothing to its base.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles;
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.TypedStyles {
	public class ChartDesignerDiagramControlStyle : XRDiagramControlStyle {
		protected override Type GetTargetType() { return typeof(ChartDesignerDiagramControl); }
	}
	public class ChartDesignerDiagramControlTriggerExtension : XRDiagramControlTriggerExtension {
	}
}
