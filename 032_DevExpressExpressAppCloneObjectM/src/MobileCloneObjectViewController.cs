/*
 * Adapts the clone action for mobile: it is disabled while the view is in edit mode, and a detail
 * view created by cloning opens directly in edit mode.
 */
namespace DevExpress.ExpressApp.CloneObject.Mobile {
	using DevExpress.ExpressApp;
	using DevExpress.ExpressApp.Actions;
	using DevExpress.ExpressApp.CloneObject;
	using DevExpress.ExpressApp.Editors;
	using DevExpress.ExpressApp.Model;
	using DevExpress.ExpressApp.Mobile.SystemModule;
	public class MobileCloneObjectViewController : CloneObjectViewController {
		protected override void OnActivated() {
			base.OnActivated();
			// This keyed entry switches the action off only in edit mode.
			this.CloneObjectAction.Active["ViewEditMode"] = View.GetViewEditMode() != ViewEditMode.Edit;
		}
		protected override void CloneObject(SingleChoiceActionExecuteEventArgs args) {
			base.CloneObject(args);
			// Only a created DetailView is switched to edit mode; other view types are left
			// unchanged.
			if (args.ShowViewParameters.CreatedView is DetailView) {
				((DetailView)args.ShowViewParameters.CreatedView).ViewEditMode = ViewEditMode.Edit;
			}
		}
	}
}
