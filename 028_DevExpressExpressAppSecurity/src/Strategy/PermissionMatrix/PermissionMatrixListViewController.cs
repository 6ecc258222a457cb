/*
 * Configures the list views of the Permission Matrix. The abstract base switches off the
 * LinkUnlinkController while one of its list views is active and lifts that block on deactivation;
 * the two subclasses bind it to member or object permission objects through TargetObjectType. The
 * type-permission controller takes over the opening of a TypePermissionMatrixItem, both when a
 * list row is processed and whenever the application creates a detail view for such an item. In
 * both paths it builds a SecuritySystemTypePermissionObject in the relevant object space and,
 * after that space commits, re-points the item's Source to it. BindingListEx raises ItemRemoving
 * before each removal, including removals made by Clear.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Actions;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Security.Strategy;
using DevExpress.ExpressApp.Security.Strategy.PermissionMatrix;
using DevExpress.ExpressApp.DC;
using System.Linq.Expressions;
using DevExpress.ExpressApp.Utils;
using System.ComponentModel;

namespace DevExpress.ExpressApp.Security.Strategy.PermissionMatrix
{
    public abstract class PermissionMatrixDisableLinkUnlinkController : ViewController<ListView>
    {
		/// <summary>
		/// This string is the key in LinkUnlinkController.Active, so OnActivated and OnDeactivated
		/// must use the same value or the block set on activation is never removed.
		/// </summary>
		private string disableReason = "Link/Unlink actions are disabled in Permission Matrix";

        protected override void OnActivated()
        {
            base.OnActivated();
            LinkUnlinkController linkUnlinkController = Frame.GetController<LinkUnlinkController>();
            if (linkUnlinkController != null)
            {
                // A false entry under this key deactivates the link controller no matter what
                // other keys say.
                linkUnlinkController.Active[disableReason] = false;
            }
        }

        protected override void OnDeactivated()
        {
            base.OnDeactivated();
            LinkUnlinkController linkUnlinkController = Frame.GetController<LinkUnlinkController>();
            if (linkUnlinkController != null)
            {
                // Only this key is dropped, so the link controller becomes active again only if no
                // other key still holds it false.
                linkUnlinkController.Active.RemoveItem(disableReason);
            }
        }
    }

    /// <summary>
    /// Disables the Link and Unlink actions for the member permissions list in the Permission Matrix.
    /// </summary>
    public class MembersPermissionMatrixDisableLinkUnlinkController : PermissionMatrixDisableLinkUnlinkController
    {
        /// <summary>
        /// Initializes a new instance of the DevExpress.ExpressApp.Security.Strategy.PermissionMatrix.MembersPermissionMatrixDisableLinkUnlinkController class.
        /// </summary>
        public MembersPermissionMatrixDisableLinkUnlinkController()
        {
            // Limits activation to list views of member permission objects.
            TargetObjectType = typeof(SecuritySystemMemberPermissionsObject);
        }
    }

	/// <summary>
	/// <para>Disables the Link and Unlink actions for the object permissions list in the Permission Matrix.</para>
	/// </summary>
    public class ObjectsPermissionMatrixDisableLinkUnlinkController : PermissionMatrixDisableLinkUnlinkController
    {
        /// <summary>
		/// <para>Initializes a new instance of the DevExpress.ExpressApp.Security.Strategy.PermissionMatrix.ObjectsPermissionMatrixDisableLinkUnlinkController class.</para>
		/// </summary>
        public ObjectsPermissionMatrixDisableLinkUnlinkController()
        {
            // Limits activation to list views of object permission objects.
            TargetObjectType = typeof(SecuritySystemObjectPermissionsObject);
        }
    }
	/// <summary>
	/// Implements the functionality required for the successful operation of the Permission Matrix, such as the custom processing of the current object.
	/// </summary>
    public class ListViewProcessMatrixTypePermissionObjectController : ViewController<ListView>
    {
        void processObjectController_CustomProcessSelectedItem(object sender, CustomProcessListViewSelectedItemEventArgs e)
        {
            // Rows of any other type give null here, leave Handled false and fall through to the
            // default processing.
            TypePermissionMatrixItem permissionsObject = e.InnerArgs.CurrentObject as TypePermissionMatrixItem;
            if (permissionsObject != null)
            {
                // A nested space keeps the popup's edits apart until it commits them into
                // View.ObjectSpace.
                IObjectSpace newObjectSpace = View.ObjectSpace.CreateNestedObjectSpace();
                SecuritySystemTypePermissionObject permissionObject = permissionsObject.CreateSourceInSpecificObjectSpace(newObjectSpace); 
                newObjectSpace.Committed += delegate(object committedOs, EventArgs args)
                {
                    // The edited object belongs to the nested space, so GetObject fetches its
                    // counterpart in the list's space before assigning Source.
                    permissionsObject.Source = View.ObjectSpace.GetObject(permissionObject);
                };
                DetailView view = Application.CreateDetailView(newObjectSpace, permissionObject, true);
                ShowViewParameters parameters = new ShowViewParameters(view);
                parameters.TargetWindow = TargetWindow.NewModalWindow;
                parameters.Context = TemplateContext.PopupWindow;
    
                // Supplies the accept and cancel actions for the popup window.
                DialogController dialogController = Application.CreateController<DialogController>();
                parameters.Controllers.Add(dialogController);
    
                // Edit mode is set before ShowView, which blocks while the modal popup is open, so the popup opens editable.
                view.ViewEditMode = ViewEditMode.Edit; 
                Application.ShowViewStrategy.ShowView(parameters, new ShowViewSource(Frame, null));

                ((HandledEventArgs)e).Handled = true;
            }
        }

        void Application_DetailViewCreating(object sender, DetailViewCreatingEventArgs e)
        {
            // Subscribed on Application, this covers every detail view created for a
            // TypePermissionMatrixItem, not only those opened from this list.
            if (e.Obj != null && e.Obj is TypePermissionMatrixItem)
            {
                TypePermissionMatrixItem permissionsObject = e.Obj as TypePermissionMatrixItem;
                if (permissionsObject != null)
                {
                    SecuritySystemTypePermissionObject permissionObject = permissionsObject.CreateSourceInSpecificObjectSpace(e.ObjectSpace);
                    // Replacing e.View makes the application show the permission object instead of
                    // the matrix item.
                    e.View = Application.CreateDetailView(e.ObjectSpace, permissionObject, true);
                    e.ObjectSpace.Committed += delegate(object committedOs, EventArgs args)
                    {
                        // e.View was built on e.ObjectSpace, so GetObject resolves the permission
                        // object within that same space.
                        permissionsObject.Source = e.View.ObjectSpace.GetObject(permissionObject);
                    };
                }
            }
        }

        /// <summary>
        /// Initializes a new instance of the DevExpress.ExpressApp.Security.Strategy.PermissionMatrix.ListViewProcessMatrixTypePermissionObjectController class.
        /// </summary>
        public ListViewProcessMatrixTypePermissionObjectController()
        {
            TargetObjectType = typeof(TypePermissionMatrixItem);
        }
        protected override void OnActivated()
        {
            base.OnActivated();
            // Both handlers hang on this controller being found; without it not even the
            // application-level handler is attached, and OnDeactivated checks the same condition
            // so removals match additions.
            ListViewProcessCurrentObjectController processObjectController = Frame.GetController<ListViewProcessCurrentObjectController>();
            if (processObjectController != null)
            {
                processObjectController.CustomProcessSelectedItem += new EventHandler<CustomProcessListViewSelectedItemEventArgs>(processObjectController_CustomProcessSelectedItem);
                Application.DetailViewCreating += new EventHandler<DetailViewCreatingEventArgs>(Application_DetailViewCreating);
            }
        }

        protected override void OnDeactivated()
        {
            base.OnDeactivated();
            ListViewProcessCurrentObjectController processObjectController = Frame.GetController<ListViewProcessCurrentObjectController>();
            if (processObjectController != null)
            {
                // A new delegate removes the handler because delegates compare equal by target and
                // method.
                processObjectController.CustomProcessSelectedItem -= new EventHandler<CustomProcessListViewSelectedItemEventArgs>(processObjectController_CustomProcessSelectedItem);
                Application.DetailViewCreating -= new EventHandler<DetailViewCreatingEventArgs>(Application_DetailViewCreating);
            }
        }
    }

    /// <summary>
    /// BindingList whose removals, single or via Clear, can be observed before the item leaves the
    /// list.
    /// </summary>
    internal class BindingListEx<T> : BindingList<T>
    {
        public event EventHandler<ItemRemovingEventArgs> ItemRemoving;

        protected override void RemoveItem(int index)
        {
            // Raised before base.RemoveItem, so handlers still see the item at its index.
            if (ItemRemoving != null)
                ItemRemoving(this, new ItemRemovingEventArgs(this[index]));
            base.RemoveItem(index);
        }
        protected override void ClearItems()
        {
            // Counting down keeps each index valid while items are removed, so a list of 3 removes
            // 2, 1, 0, and ItemRemoving fires once per item.
            for (int i = this.Count - 1; i >= 0; i--)
                RemoveItem(i);
        }
    }

    internal class ItemRemovingEventArgs : EventArgs
    {
        public ItemRemovingEventArgs(object item)
        {
            Item = item;
        }

        /// <summary>
        /// Set only by the constructor.
        /// </summary>
        public object Item { get; private set; }
    }
}
