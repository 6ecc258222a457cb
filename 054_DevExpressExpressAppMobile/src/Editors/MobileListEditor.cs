/*
 * Shows a list view on the mobile client as a multi-selection List component, with a row item for
 * the items, a group item for the group headers, and an attached context menu. Both Setup
 * overloads must run before controls are built. The first supplies the object space and
 * application. The second supplies the view-model manager, the data managers with "$data"-based
 * paths, and a subscription to client-model restoration. CreateControlsCore registers the
 * selection properties and builds the component; AssignDataSourceToControl then creates a data
 * source, applies sorting, calculated fields from all three sub-items and grouping, and binds it.
 * When the client model is restored, the selected keys are turned back into objects and a
 * selection change is raised.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Templates;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Xpo.DB;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileListEditor : MobileListEditorBase, IComplexListEditor, IViewModelAware, IControlOrderProvider, ISupportLocalizationCustomization {
        private CollectionSourceBase collectionSource;
        private MobileApplication application;
        private ListComponentContextMenu contextMenu;
        private ViewModelManager viewModelManager;
        private ListRowViewItem rowItem;
        private ListGroupViewItem groupItem;
        private DataSource modelDataSource;
        /// <summary>
        /// Starts as an empty ArrayList, so GetSelectedObjects returns an empty list rather than
        /// null before any restore.
        /// </summary>
        private IList selectedObjects = new ArrayList();
        /// <summary>
        /// The parameterless constructor passes a null model to the other constructor.
        /// </summary>
        public MobileListEditor() : this(null) { }
        public MobileListEditor(IModelListView model) : base(model) {
            this.contextMenu = new ListComponentContextMenu();
            this.rowItem = new ListRowViewItem(model, ObjectType);
            // Row and group items forward their localization requests to this editor's
            // CustomizeLocalizedValue event.
            this.rowItem.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(item_CustomizeLocalization);
            this.groupItem = new ListGroupViewItem(model, ObjectType);
            this.groupItem.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(item_CustomizeLocalization);
        }
        void item_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }
        private void RestoreSelectedObjects(IEnumerable<object> selectedObjectKeys) {
            ArrayList list = new ArrayList();
            foreach (object key in selectedObjectKeys) {
                // Each key is turned into a string and parsed back with GetObjectKey before
                // lookup; keys with no matching object are skipped, so three keys of which one is
                // gone give a two-element list.
                object obj = collectionSource.ObjectSpace.GetObjectByKey(ObjectTypeInfo.Type, collectionSource.ObjectSpace.GetObjectKey(ObjectTypeInfo.Type, key.ToString()));
                if (obj != null) {
                    list.Add(obj);
                }
            }
            // The restored list replaces the previous selection instead of being merged into it.
            this.selectedObjects = list;
            OnSelectionChanged();
        }
        private void ViewModelManager_ClientModelRestored(object sender, EventArgs e) {
            IEnumerable<object> selectedObjectKeys = (IEnumerable<object>)viewModelManager.GetPropertyValue("SelectedObjects");
            // Restoration is skipped when the property has no value or the control has not been
            // created yet.
            if (selectedObjectKeys != null && Control != null) {
                RestoreSelectedObjects(selectedObjectKeys);
            }
        }
        private void AssignCalculatedFields(DataSource modelDataSource) {
            // Only fields that have a getter are copied; fields without one are left out of the
            // data source.
            foreach (CalculatedField field in contextMenu.ClientModelManager.Properties.Values) {
                if(field.Getter != null) {
                    modelDataSource.CalculatedFields.Add(field);
                }
            }
            foreach (CalculatedField field in rowItem.ClientModelManager.Properties.Values) {
                if(field.Getter != null) {
                    modelDataSource.CalculatedFields.Add(field);
                }
            }
            // The group item's data manager reads "$data.items[0]", so wrapping a single group
            // object as { items: [$data] } makes that path point back at the original data.
            foreach (CalculatedField field in groupItem.ClientModelManager.Properties.Values) {
                if (field.Getter != null) {
                    // Because the prefix is prepended in place, it is added only when the getter
                    // does not already start with it.
                    const string wrapPrefix = "$data = { items: [$data] };";
                    if (!field.Getter.StartsWith(wrapPrefix, StringComparison.Ordinal)) {
                        field.Getter = wrapPrefix + field.Getter;
                    }
                    modelDataSource.CalculatedFields.Add(field);
                }
            }
        }
        private void AssignGrouping(DataSource modelDataSource) {
            modelDataSource.Group = groupItem.GroupBy;
        }
        protected override void AssignDataSourceToControl(object dataSource) {
            // Nothing is bound unless the control is a List and a collection source has been set.
            if ((Control is List) && collectionSource != null) {
                // The data source URL is bound to the view-model property "DataSourceUrl".
                string dataSourceUrl = viewModelManager.BindToDataSource("DataSourceUrl");
                modelDataSource = MobileListEditorsHelper.CreateDataSource(collectionSource,
                    "listViewDataSource", application, viewModelManager, dataSourceUrl);
                MobileListEditorsHelper.AssignSort(modelDataSource, Model);
                AssignCalculatedFields(modelDataSource);
                AssignGrouping(modelDataSource);
                ((List)Control).DataSource = viewModelManager.BindToDataSource(modelDataSource.Id);
            }
        }
        protected override object CreateControlsCore() {
            // SelectedItems defaults to an empty string; SelectedObjects holds the keys that are
            // read back when the client model is restored.
            ModelProperty selectedItems = viewModelManager.RegisterProperty("SelectedItems");
            selectedItems.DefaultValue = "";
            ModelProperty selectedItemKeys = viewModelManager.RegisterProperty("SelectedObjects");
            List control = new List();
            control.Id = Model.Id;
            control.DeleteControlsMode = "slideItem";
            control.ShowDeleteControls = false;
            control.EditEnabled = true;
            control.ShowSelectionControls = true;
            control.SelectedItems = viewModelManager.BindToModel(selectedItems.Name);
            control.SelectedItemKeys = viewModelManager.BindToModel(selectedItemKeys.Name);
            control.PullRefreshEnabled = true;
            control.AddStyle("width", "100%");
            control.AddStyle("height", "100%");
            // The client script debounces selection: each change clears the pending timer and
            // schedules one model update 800 ms later, so rapid changes lead to a single update.
            control.OnSelectionChanged = @"
                                        if(window.selectionTimeoutId !='undefined' || window.selectionTimeoutId != null) {
                                            window.clearTimeout(window.selectionTimeoutId);
                                        }
                                        window.selectionTimeoutId = window.setTimeout(function(){ 
                                            $global.updateModel({ model: $model });
                                            window.selectionTimeoutId = null;
                                        }, 800);";
            ModelProperty isGrouped = viewModelManager.RegisterProperty("IsGrouped");
            // Grouping is set up only when the group item has a group column; otherwise no group
            // components are added.
            if(groupItem.GroupColumn != null) {                
                control.Grouped = viewModelManager.BindToModel(isGrouped.Name, true);
                groupItem.CreateControl();
                control.GroupComponents = new List<Component>() { groupItem.Control as Component };
            }
            rowItem.CreateControl();
            Component rowComponent = rowItem.Control as Component;
            // The row component is attached only when the row item's control is a Component.
            if (rowComponent != null) {
                control.ItemComponents = new List<Component>() { rowComponent };
            }
            // The context menu attaches its controls to the finished list.
            contextMenu.CreateControls(control);
            return control;
        }
        public override IList GetSelectedObjects() {
            return selectedObjects;
        }
        public override void Refresh() { }
        public override SelectionType SelectionType {
            // Always multiple selection, which matches ShowSelectionControls being on.
            get { return SelectionType.MultipleSelection; }
        }
        public void Setup(CollectionSourceBase collectionSource, XafApplication application) {
            this.collectionSource = collectionSource;
            this.application = (MobileApplication)application;
            this.contextMenu.Application = (MobileApplication)application;
            ((IComplexViewItem)rowItem).Setup(collectionSource?.ObjectSpace, application);
            ((IComplexViewItem)groupItem).Setup(collectionSource?.ObjectSpace, application);
        }
        public void Setup(ViewModelManager viewModel) {
            this.viewModelManager = viewModel;
            this.viewModelManager.ClientModelRestored += ViewModelManager_ClientModelRestored;
            // The context menu and row item read the item directly as "$data", while the group
            // item reads the first element of the wrapped items array.
            contextMenu.Setup(new ListDataManager("$data"));
            rowItem.Setup(new ListDataManager("$data"));
            groupItem.Setup(new ListDataManager("$data.items[0]"));
        }
        public override IContextMenuTemplate ContextMenuTemplate {
            get { return contextMenu; }
        }
        public ListRowViewItem RowItem {
            get { return rowItem; }
        }
        public ListGroupViewItem GroupItem {
            get { return groupItem; }
        }
        public Dictionary<string, object> Control {
            get { return (Dictionary<string, object>)base.Control; }
        }
        public override void Dispose() {
            base.Dispose();
            if (rowItem != null) {
                // The row item is disposed through SafeExecutor and then set to null, so a
                // repeated Dispose skips it.
                SafeExecutor safeExecutor = new SafeExecutor(this);
                safeExecutor.Dispose((IDisposable)rowItem);
                rowItem = null;
            }
            if (viewModelManager != null) {
                // Unsubscribing stops the manager from calling back into a disposed editor.
                viewModelManager.ClientModelRestored -= ViewModelManager_ClientModelRestored;
            }
        }
        public int GetIndexByObject(object obj) {
            // Returns -1 for every object.
            return -1;
        }
        public object GetObjectByIndex(int index)
        {
            // Index lookup always throws.
            throw new NotSupportedException();
        }
        public IList GetOrderedObjects() {
            // Each call returns a new empty list.
            return new List<object>();
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if (CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
