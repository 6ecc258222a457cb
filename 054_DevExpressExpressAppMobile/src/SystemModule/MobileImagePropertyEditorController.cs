/*
 * In edit-mode detail views, extends Save and Close with a client script that uploads changed
 * images. For each image property editor that has a control, a step is appended to a jQuery
 * promise chain. If the value changed and the media resource binding is falsy, the step first
 * reloads the current object from its store, then calls uploadImageIfChanged. The chain is
 * registered on SaveAndCloseAction only if a MobileModificationsController exists and at least one
 * editor added a step.
 */
using System;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Model;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileImagePropertyEditorController : ViewController<DetailView> {
		protected override void OnViewControlsCreated() {
			base.OnViewControlsCreated();
			if (View.ViewEditMode == DevExpress.ExpressApp.Editors.ViewEditMode.Edit) {
				MobileModificationsController modificationsController = Frame.GetController<MobileModificationsController>();
				if (modificationsController != null) {
					string scriptOnExecute = "";
					foreach (MobileImagePropertyEditor imagePropertyEditor in ((DetailView)View).GetItems<MobileImagePropertyEditor>()) {
						if (imagePropertyEditor.Control != null) {
							// The chain starts from an already resolved $.when(), so every
							// editor's step is appended the same way with .then. With no
							// qualifying editors the script stays empty and nothing is registered.
							if (String.IsNullOrEmpty(scriptOnExecute)) {
								scriptOnExecute = "return $.when()";
							}
							// The store id depends only on the view's object type, so it is the
							// same for every editor in the loop.
							string storeId = DataStoreManager.GetStoreId(View.ObjectTypeInfo.Type);
							scriptOnExecute += String.Format(@".then(function() {{
                                var valueChanged = {0};
                                var reloadCurrentObjectIfNeededPromise = $.when();
                                if(valueChanged && !{2}){{
                                    reloadCurrentObjectIfNeededPromise = DevExpress.ExpressApp.Mobile.reloadCurrentObject({{ storeId: '{3}', $model:$model }});
                                }}
                                return reloadCurrentObjectIfNeededPromise.then(function() {{
                                    return DevExpress.ExpressApp.Mobile.uploadImageIfChanged({{ valueChanged: valueChanged, newValue:{1}, mediaResourceObject:{2}, $global: $global }}); 
                                }});
                            }})", imagePropertyEditor.BindToImageSourceValueChangedProperty(), imagePropertyEditor.BindToImageSourceValueProperty(), imagePropertyEditor.BindToMediaResource(), storeId);
						}
					}
					if (!string.IsNullOrEmpty(scriptOnExecute)) {
						modificationsController.SaveAndCloseAction.RegisterClientScriptOnExecute("SaveAndCloseAndUploadImages", modificationsController.SaveAndCloseAction.GetProcessActionOnServerScript(scriptOnExecute));
					}
				}
			}
		}
	}
}
