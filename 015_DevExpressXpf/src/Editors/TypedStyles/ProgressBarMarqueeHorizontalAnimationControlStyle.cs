/*
 * Binds a typed style to ProgressBarMarqueeHorizontalAnimationControl through GetTargetType; all
 * other members come from ControlStyle.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    using System;
    
    
    public class ProgressBarMarqueeHorizontalAnimationControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        
        protected override Type GetTargetType() {
            return typeof(ProgressBarMarqueeHorizontalAnimationControl);
        }
    }
}
