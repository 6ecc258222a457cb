/*
 * Declares no members; every trigger member is inherited from ControlTriggerExtension.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    
    
    public class ProgressBarMarqueeVerticalAnimationControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
