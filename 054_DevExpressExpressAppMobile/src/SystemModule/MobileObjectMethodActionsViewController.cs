/*
 * Also commits changes before object method actions run when a detail view is in edit mode, in
 * addition to the base conditions.
 */
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileObjectMethodActionsViewController : ObjectMethodActionsViewController {
        protected override bool NeedCommitChanges() {
            return base.NeedCommitChanges() || View is DetailView && ((DetailView)View).ViewEditMode == ViewEditMode.Edit;
        }
    }
}
