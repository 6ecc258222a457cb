/*
 * Trigger-side counterpart of DiagramContainerBaseStyle that exposes the same AdjustBoundsBehavior
 * and IsSnapScope properties through GetValue<T> and SetValue. Unlike the style, it declares no
 * _Source properties and no GetTargetType override, so only literal values can be set here.
 */
using DevExpress.Diagram.Core;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramContainerBaseTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.BaseDiagramContainerTriggerExtension {
        [DXTypedStyleDescription(typeof(DiagramContainerBase), nameof(DiagramContainerBase.AdjustBoundsBehavior))]
        [Category("Behavior")]
        public AdjustBoundaryBehavior AdjustBoundsBehavior {
            get { return GetValue<AdjustBoundaryBehavior>(DiagramContainerBase.AdjustBoundsBehaviorProperty, typeof(DiagramContainerBase)); }
            set { SetValue(DiagramContainerBase.AdjustBoundsBehaviorProperty, value); }
        }
        /// <summary>
        /// Passes typeof(DiagramContainerBase) as owner, the same owner type the style class's
        /// IsSnapScope getter uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramContainerBase), nameof(DiagramContainerBase.IsSnapScope))]
        [Category("Behavior")]
        public bool IsSnapScope {
            get { return GetValue<bool>(DiagramContainerBase.IsSnapScopeProperty, typeof(DiagramContainerBase)); }
            set { SetValue(DiagramContainerBase.IsSnapScopeProperty, value); }
        }
    }
}
