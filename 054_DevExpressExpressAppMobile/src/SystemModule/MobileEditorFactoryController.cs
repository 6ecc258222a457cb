/*
 * While this window controller is active, every view item created by the application's editor
 * factory is checked. A DetailPropertyEditor makes it throw a NotSupportedException naming the
 * object type and property.
 */
using System;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileEditorFactoryController : WindowController {
        protected override void OnActivated() {
            // After base activation, the factory is cast to EditorsFactory to reach
            // ViewItemCreated. The cast throws if the factory is another type.
            base.OnActivated();
            ((EditorsFactory)Application.EditorFactory).ViewItemCreated += MobileDetailPropertyEditorSuppressController_ViewItemCreated;
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            ((EditorsFactory)Application.EditorFactory).ViewItemCreated -= MobileDetailPropertyEditorSuppressController_ViewItemCreated;
        }
        void MobileDetailPropertyEditorSuppressController_ViewItemCreated(object sender, ViewItemCreatedEventArgs e) {
            DetailPropertyEditor dpe = e.ViewItem as DetailPropertyEditor;
            if(dpe != null) {
                throw new NotSupportedException(
                    string.Format("DetailPropertyEditor used for the '{0}.{1}' property is not supported in XAF Mobile. Change this item's PropertyEditorType to resolve the issue.", dpe.ObjectTypeInfo.Type, dpe.PropertyName));
            }
        }
    }
}
