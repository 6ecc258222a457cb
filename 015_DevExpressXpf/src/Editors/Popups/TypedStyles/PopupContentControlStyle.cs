/*
 * Binds a typed style to PopupContentControl by overriding GetTargetType; all other style members
 * come from ContentControlStyle.
 */
namespace DevExpress.Xpf.Editors.Popups.TypedStyles {
    using System;
    
    
    public class PopupContentControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        
        protected override Type GetTargetType() {
            return typeof(PopupContentControl);
        }
    }
}
