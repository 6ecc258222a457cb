/*
 * Lets an action editor show its popup window and report its action id.
 */
namespace DevExpress.ExpressApp.Mobile.Editors {
    public interface IPopupWindowShowActionEditor {
        void ShowPopupWindow();
        string ActionId { get; }
    }
}
