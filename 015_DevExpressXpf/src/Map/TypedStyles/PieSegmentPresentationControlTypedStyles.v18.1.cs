/*
 * Declares only a trigger extension for PieSegmentPresentationControl, which inherits the Control
 * trigger members; no style class appears here.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region PieSegmentPresentationControl
    public class PieSegmentPresentationControlTriggerExtension : ControlTriggerExtension { }
    #endregion PieSegmentPresentationControl
}
