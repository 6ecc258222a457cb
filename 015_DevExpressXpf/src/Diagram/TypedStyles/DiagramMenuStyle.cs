/*
 * Retargets the popup-menu typed style at DiagramMenu and adds no members; the trigger extension
 * is an empty subclass of the popup-menu one.
 */
using System;

namespace DevExpress.Xpf.Diagram.TypedStyles
{
    public class DiagramMenuStyle : DevExpress.Xpf.Bars.TypedStyles.PopupMenuStyle
    {
        protected override System.Type GetTargetType() { return typeof(DiagramMenu); }
    }
    public class DiagramMenuTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.PopupMenuTriggerExtension
    {
    }
}
