// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    /// <summary>
    /// Derives straight from TypedStyleBase, as every style in this namespace does, so
    /// BandDiagramItemStyle below is a sibling of this class and not a subclass.
    /// </summary>
    public class BandDiagramItemBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// A style derived from this one that does not override the method keeps
        /// BandDiagramItemBase as its target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BandDiagramItemBase); }
    }
    /// <summary>
    /// Declares no typed property of its own, so nothing here calls SetValue or adds a condition.
    /// Used bare, TypedTriggerBaseExtension.ProvideValue would throw InvalidOperationException, so
    /// conditions must come from the properties of a derived trigger.
    /// </summary>
    public class BandDiagramItemBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Targets BandDiagramItem itself. Because it sits on TypedStyleBase, it inherits nothing from
    /// BandDiagramItemBaseStyle.
    /// </summary>
    public class BandDiagramItemStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BandDiagramItem); }
    }
    public class BandDiagramItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The chart-element container and the chart-element item each get their own style and trigger
    /// pair, each pair with its own target type.
    /// </summary>
    public class XRChartElementDiagramContainerStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRChartElementDiagramContainer); }
    }
    public class XRChartElementDiagramContainerTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class XRChartElementDiagramItemStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRChartElementDiagramItem); }
    }
    public class XRChartElementDiagramItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// This base-container style and XRControlDiagramItemStyle both sit directly on TypedStyleBase,
    /// so the item style is not a refinement of this one.
    /// </summary>
    public class XRControlDiagramContainerBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRControlDiagramContainerBase); }
    }
    public class XRControlDiagramContainerBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class XRControlDiagramItemStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRControlDiagramItem); }
    }
    public class XRControlDiagramItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The smart-tag adorner follows the same pattern, with the adorner base class as its target.
    /// </summary>
    public class XRSmartTagAdornerBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRSmartTagAdornerBase); }
    }
    /// <summary>
    /// Like every trigger in this namespace, it only adds a type to the family and leaves the
    /// conditions to derived triggers.
    /// </summary>
    public class XRSmartTagAdornerBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
