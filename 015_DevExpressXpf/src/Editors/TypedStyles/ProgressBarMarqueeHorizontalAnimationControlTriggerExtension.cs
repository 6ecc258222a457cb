/*
 * Declares no members; every trigger member is inherited from ControlTriggerExtension.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    
    
    public class ProgressBarMarqueeHorizontalAnimationControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
