/*
 * Retargets the control typed style at LayersHost without adding members, next to an empty trigger
 * extension.
 */
using System;

namespace DevExpress.Xpf.Diagram.Native.TypedStyles
{
    public class LayersHostStyle : System.Windows.Controls.TypedStyles.ControlStyle
    {
        protected override System.Type GetTargetType() { return typeof(LayersHost); }
    }
    public class LayersHostTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension
    {
    }
}
