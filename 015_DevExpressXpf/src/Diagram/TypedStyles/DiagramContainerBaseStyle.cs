/*
 * Typed style for DiagramContainerBase that adds two strongly typed setters on top of the
 * BaseDiagramContainerStyle chain. Each value property reads through GetValue<T> with the
 * dependency property and its owner type, and writes by handing the value to SetValue with that
 * same dependency property. The matching _Source property takes a MarkupExtension for the same
 * dependency property in place of a literal. DiagramContainerStyle derives from this class, so
 * both properties also appear there.
 */
using System;
using DevExpress.Diagram.Core;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramContainerBaseStyle : DevExpress.Xpf.Diagram.TypedStyles.BaseDiagramContainerStyle {
        protected override Type GetTargetType() { return typeof(DiagramContainerBase); }
        [DXTypedStyleDescription(typeof (DiagramContainerBase), nameof(DiagramContainerBase.AdjustBoundsBehavior))]
        [Category("Behavior")]
        public AdjustBoundaryBehavior AdjustBoundsBehavior {
            get { return GetValue<AdjustBoundaryBehavior>(DiagramContainerBase.AdjustBoundsBehaviorProperty, typeof(DiagramContainerBase)); }
            set { SetValue(DiagramContainerBase.AdjustBoundsBehaviorProperty, value); }
        }
        /// <summary>
        /// Companion of AdjustBoundsBehavior: both route to AdjustBoundsBehaviorProperty, so a
        /// literal value and a markup extension address the same dependency property.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainerBase), nameof(DiagramContainerBase.AdjustBoundsBehavior))] public System.Windows.Markup.MarkupExtension AdjustBoundsBehavior_Source { get { return GetSource_(DiagramContainerBase.AdjustBoundsBehaviorProperty); } set { SetSource(DiagramContainerBase.AdjustBoundsBehaviorProperty, value); } }
        [DXTypedStyleDescription(typeof (DiagramContainerBase), nameof(DiagramContainerBase.IsSnapScope))]
        [Category("Behavior")]
        public bool IsSnapScope {
            get { return GetValue<bool>(DiagramContainerBase.IsSnapScopeProperty, typeof(DiagramContainerBase)); }
            set { SetValue(DiagramContainerBase.IsSnapScopeProperty, value); }
        }
        /// <summary>
        /// Source twin of IsSnapScope, keyed on IsSnapScopeProperty and grouped under Behavior with
        /// the same description attribute.
        /// </summary>
        [Category("Behavior")] [DXTypedStyleDescription(typeof (DiagramContainerBase), nameof(DiagramContainerBase.IsSnapScope))] public System.Windows.Markup.MarkupExtension IsSnapScope_Source { get { return GetSource_(DiagramContainerBase.IsSnapScopeProperty); } set { SetSource(DiagramContainerBase.IsSnapScopeProperty, value); } }
    }
}
