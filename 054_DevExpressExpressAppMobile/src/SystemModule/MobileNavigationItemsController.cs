/*
 * Prepares navigation items to run on the client. Once all window controllers are active, it finds
 * the standard navigation controller and attaches a client script to its show-navigation action.
 * It then walks the navigation tree and attaches per-item data that the script reads. Items whose
 * shortcut lacks an object class or key fall back to the server round-trip script. Items naming a
 * specific object navigate on the client to a prebuilt window, with that object's key set in
 * CurrentObjectEdit. Window ids are created only while the client application is being built.
 */
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Actions;
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Mobile.Templates.ActionContainers;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileNavigationItemsController : WindowController {
        /// <summary>
        /// Set when window controllers are activated; null if the frame has no
        /// ShowNavigationItemController.
        /// </summary>
        ShowNavigationItemController navigationController;
        public MobileNavigationItemsController() : base() { }

        protected override void OnWindowControllersActivated() {
            base.OnWindowControllersActivated();
            navigationController = Frame.GetController<ShowNavigationItemController>();
            if(navigationController != null) {
                // The script reads actionParameter.data, which ProcessItem fills for each item.
                // Key holds a model binding expression, so it is evaluated to get the key value,
                // which is then stored under the key property name.
                navigationController.ShowNavigationItemAction.RegisterClientScriptOnExecute("NavigateToView", $@"
                if(!actionParameter.data.ObjectClassName || !actionParameter.data.ObjectKey) {{ 
                    {navigationController.ShowNavigationItemAction.GetProcessActionOnServerScript()}
                }} else {{
                    var key = actionParameter.data.KeyPropertyName;
                    var objectKey = eval(actionParameter.data.Key);
                    var currentObjectEdit = {{}};
                    currentObjectEdit[key] = objectKey;
                    $functions.navigateToView(actionParameter.data.WindowId, {{ 
                        CurrentObjectEdit: currentObjectEdit
                    }});
                }}");
                ProcessNavigationItemAction(navigationController.ShowNavigationItemAction);
            }

        }

        /// <summary>
        /// Only the default navigation group's items are processed, unless the application shows
        /// all groups as a flat list, in which case every group's items are. Top-level group items
        /// themselves are not passed to ProcessItem, only their descendants.
        /// </summary>
        protected virtual void ProcessNavigationItemAction(SingleChoiceAction showNavigationItemAction) {
            foreach(ChoiceActionItem navigationItem in showNavigationItemAction.Items) {
                Boolean defaultNavigationGroupItem = navigationItem.Id == NavigationItemAttribute.DefaultGroupName;
                if(defaultNavigationGroupItem || ((MobileApplication)Application).ShowAllNavigationGroupsAsFlatList) {
                    ProcessItems(navigationItem.Items);    
                }
            }
        }

        /// <summary>
        /// Recurses depth-first and handles children before their parent, so nested items at any
        /// depth receive data.
        /// </summary>
        protected void ProcessItems(ChoiceActionItemCollection choiceActionItems) {
            foreach(ChoiceActionItem choiceActionItem in choiceActionItems) {
                ProcessItems(choiceActionItem.Items);
                ProcessItem(choiceActionItem);
            }
        }
        protected void ProcessItem(ChoiceActionItem navigationItem) {
            // Items whose data is not a ViewShortcut, such as plain group nodes, get no client
            // data.
            ViewShortcut viewShortcut = navigationItem.Data as ViewShortcut;
            if(viewShortcut != null) {
                Dictionary<string, string> actionData = new Dictionary<string, string>();
                MobileApplication application = (MobileApplication)Application;
                // Stays null when the client application is not being created, so WindowId is sent
                // as null.
                string windowId = null;
                if(application.ClientApplicationCreating) {
                    if (navigationController != null)
                    {
                        // Builds the execute arguments for this item and lets the navigation
                        // controller fill the show-view parameters, so the prebuilt window comes
                        // from the view that controller chooses.
                        var args = new SingleChoiceActionExecuteEventArgs(navigationController.ShowNavigationItemAction, navigationController.ShowNavigationItemAction.SelectionContext, navigationItem);
                        ((IShowViewParametersCustomizer)navigationController).CustomizeShowViewParameters(args);
                        if (args.ShowViewParameters.CreatedView != null)
                        {
                            windowId = application.WindowManager.CreateWindow(args.ShowViewParameters).Id;
                        }
                    }
                    // Fallback when no view was created or the window id is empty: looks up the
                    // view model by the shortcut's ViewId and creates a window for it in view
                    // mode.
                    if(string.IsNullOrEmpty(windowId)) { 
                        IModelView modelView = ((IModelViews)application.Model.Views)[viewShortcut.ViewId];
                    windowId = application.WindowManager.CreateWindow(modelView, ViewEditMode.View);
                }
                }
                actionData.Add("ObjectClassName", viewShortcut.ObjectClassName);
                actionData.Add("ObjectKey", viewShortcut.ObjectKey);
                actionData.Add("WindowId", windowId);
                // Only shortcuts naming both an object type and a key get the key fields that send
                // the script down its client navigation branch.
                if(!String.IsNullOrEmpty(viewShortcut.ObjectClassName) && !String.IsNullOrEmpty(viewShortcut.ObjectKey)) {
                    // The class name must resolve to type info with a key member; that member's
                    // name becomes the property set in CurrentObjectEdit.
                    String objectKeyPropertyName = XafTypesInfo.Instance.FindTypeInfo(viewShortcut.ObjectClassName).KeyMember.Name;
                    // Registers a global model property named from the item id plus _ObjectKey and
                    // binds it to the shortcut's key. Key therefore carries a binding expression
                    // that the client script evaluates.
                    ModelProperty keyProperty = application.GlobalModelManager.RegisterProperty(navigationItem.Id.ToClientIdentifier() + "_ObjectKey");
                    actionData.Add("KeyPropertyName", objectKeyPropertyName);
                    actionData.Add("Key", application.GlobalModelManager.BindToModel(keyProperty.Name, viewShortcut.ObjectKey));
                }
                navigationItem.SetClientScriptOnExecuteActionParameterData(actionData);
            }
        }
        protected override void Dispose(bool disposing) {
            base.Dispose(disposing);
            if (navigationController != null)
            {
                navigationController = null;
            }
        }
    }
}
