/*
 * Typed styles for a chain of non-visual 3D chart elements. Each style narrows the target type of
 * its parent style, from Chart3DNonVisualElement through Chart3DSourceBase to Series3DSourceBase.
 * Each trigger extension follows the same inheritance chain and adds no members.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class Chart3DNonVisualElementStyle : DXFrameworkContentElementStyle {
		protected override Type GetTargetType() { return typeof(Chart3DNonVisualElement); }
	}
	public class Chart3DNonVisualElementTriggerExtension : DXFrameworkContentElementTriggerExtension {
	}
	public class Chart3DSourceBaseStyle : Chart3DNonVisualElementStyle {
		protected override Type GetTargetType() { return typeof(Chart3DSourceBase); }
	}
	public class Chart3DSourceBaseTriggerExtension : Chart3DNonVisualElementTriggerExtension {
	}
	public class Series3DSourceBaseStyle : Chart3DSourceBaseStyle {
		protected override Type GetTargetType() { return typeof(Series3DSourceBase); }
	}
	public class Series3DSourceBaseTriggerExtension : Chart3DSourceBaseTriggerExtension {
	}
}
