/*
 * Style and trigger wrappers for Diagram2D that only retarget GetTargetType. All their properties
 * come from the Diagram-level bases.
 */
using System;
using System.Windows.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	public class Diagram2DStyle : DiagramStyle {
		override protected Type GetTargetType() { return typeof(Diagram2D); }
	}
	public class Diagram2DTriggerExtension : DiagramTriggerExtension {
	}
	#endregion
}
