/*
 * Declares no members; every trigger property comes from ContentControlTriggerExtension.
 */
namespace DevExpress.Xpf.Editors.Popups.TypedStyles {
    
    
    public class PopupContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
    }
}
